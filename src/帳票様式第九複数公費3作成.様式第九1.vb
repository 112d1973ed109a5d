' Fills the multi-fund statement template for one resident and month and saves it as an .xlsx in
' My Documents, replacing any earlier file of the same name. The steps run in a fixed order:
' delete the old output, start Excel and open the .xltx, read the 様式第九 and 介護記録マスタ rows through
' Jet, write cells and draw ovals copy by copy, save, and then quit Excel in the Finally. The
' connection is closed before any cell is written, so all printing works from in-memory tables.
' Inputs come from the current text of controls on 提供サービス_実績フォロー and 利用者登録, which must hold the
' resident's values when 様式第九1 is called.
Partial Module 帳票様式第九複数公費3作成
    ''' <summary>
    ''' Builds the form 9 multi-fund statement for the resident and month shown on 提供サービス_実績フォロー. It
    ''' reads one 様式第九 row and writes it into three stacked copies of the form on the template's
    ''' first sheet, then saves the workbook to My Documents. Most fields go into single-character
    ''' boxes, so values are split character by character.
    ''' </summary>
    Public Sub 様式第九1(Optional ByVal 帳票名 As String = "施設サービス介護給付費明細書（様式第九複数公費1）")

        ' strFilepath keeps only the Documents folder. strFilename is the full output path, but
        ' only the existence test below reads it; the Kill and the final save each rebuild the
        ' same string instead of reusing it.
        Dim strFilepath As String
        Dim strFilename As String

        ' GetFolderPath returns the current Windows user's Documents folder, so each user gets
        ' separate output files. The template and database below use fixed drive paths instead.
        strFilepath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' The file name carries the resident name and the month from the form. Characters that
        ' Windows forbids in file names make this path invalid, and the save then fails.
        strFilename = strFilepath & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The same path is rebuilt before SaveAs, so both must change together. If the file is
        ' open in Excel, Kill raises an error before any work starts.
        If System.IO.File.Exists(strFilename) Then
            ' Deleting the old output first means each run starts from the untouched template and
            ' never adds ovals or values to an earlier result. If a later step fails before
            ' SaveAs, the earlier statement is already gone and nothing replaces it.
            Kill(System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
        End If

        ' MySelectCommand reads 様式第九 and MySelectCommand2 reads 介護記録マスタ. Both use the same month
        ' parameter and reference number.
        Dim MySelectCommand As OleDb.OleDbDataAdapter
        Dim MySelectCommand2 As OleDb.OleDbDataAdapter

        ' MyDataTable receives the 様式第九 rows and MyDataTable2 the 介護記録マスタ rows. Every cell written
        ' below reads row 0 of MyDataTable, so when several rows match, only the first row the
        ' provider returns is printed.
        Dim MyDataTable As DataTable
        Dim MyDataTable2 As DataTable

        ' This starts a separate Excel instance, which stays hidden. A dialog raised there would
        ' wait unseen, which is why alerts are turned off before saving.
        Dim xlsApp As New Microsoft.Office.Interop.Excel.Application
        ' The Try starts only after xlsApp exists, so the Finally always has an instance to quit.
        ' Failures before this point, such as Kill on a locked file, happen before Excel starts
        ' and leave nothing to clean up.
        Try
        ' xlsBooks, xlsBook and strfullPath are declared inside the Try block, like every other
        ' Excel variable after them, so the Finally can reach only xlsApp.
        Dim xlsBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlsBook As Microsoft.Office.Interop.Excel.Workbook
        Dim strfullPath As String

        xlsBooks = xlsApp.Workbooks
        ' The template is found by the 帳票名 argument in a fixed folder, so a caller passing another
        ' name needs a matching .xltx there, and the output file name changes with it. A missing
        ' template makes Open raise inside the Try, and the Finally then quits Excel.
        strfullPath = "C:\介護給付費請求業務体験版\" & 帳票名 & ".xltx"

        ' The template file is opened directly rather than added as a new workbook. SaveAs later
        ' points the workbook at the My Documents file, so the .xltx on disk is left as it was.
        xlsBook = xlsBooks.Open(strfullPath, , False)

        ' Worksheets lists only worksheets, so Item(1) below is the first worksheet even if the
        ' template also contains chart sheets.
        Dim xlsSheets As Microsoft.Office.Interop.Excel.Sheets
        xlsSheets = xlsBook.Worksheets
        Dim xlsSheet As Microsoft.Office.Interop.Excel.Worksheet

        ' All three copies of the form are on the first worksheet.
        xlsSheet = xlsSheets.Item(1)

        ' xlsShapes is the drawing layer of the same sheet. xlsShape holds only the most recently
        ' added oval, long enough to set its fill and outline. The ovals stay on the sheet and are
        ' saved with it.
        Dim xlsShapes As Microsoft.Office.Interop.Excel.Shapes
        Dim xlsShape As Microsoft.Office.Interop.Excel.Shape

        ' Both counters run 1 to 3, and each value selects one copy of the form.
        Dim 表頭作成 As Integer
        ' 印字位置 is the copy number in every field loop after the heading. Both the row offset 61 ×
        ' (印字位置 − 1) and the oval top offset 758.25 × (印字位置 − 1) are derived from it, giving 0, 61
        ' and 122 rows, or 0, 758.25 and 1516.5 points.
        Dim 印字位置 As Integer

        xlsApp.Visible = False

        ' The Jet 4.0 OLE DB provider is available only as 32-bit, so the process must run as
        ' 32-bit for this connection to open.
        Dim datBase As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection stays open across both Fill calls and is closed right after them, so the
        ' database file is not held while the slower Excel writes run.
        datBase.Open()

        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

        '施設
        MySelectCommand = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第九 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), datBase)
        ' OLE DB binds ? parameters by position, not by name, so the name passed to AddWithValue
        ' has no effect and the order of added parameters must follow the order of the ? marks.
        ' 整理番号 goes through Val, so only a number reaches the SQL text, and a non-numeric entry
        ' becomes 0.
        MySelectCommand.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' A fresh table is made on each call, so nothing from an earlier run can be read as row 0.
        MyDataTable = New DataTable()

        ' Fill adds every column of 様式第九 (SELECT *) to the table. Columns are read below by name,
        ' so a column that is renamed or missing in the database raises an error at its first use,
        ' after some cells have already been written.
        MySelectCommand.Fill(MyDataTable)

        ' This uses the same filter as the first query: the month is bound as the single ?
        ' parameter and the reference number is concatenated after Val.
        MySelectCommand2 = New OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), datBase)
        ' Each adapter has its own SelectCommand, so the month parameter must be added again here.
        ' Without it, the ? in this query has no value.
        MySelectCommand2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        MyDataTable2 = New DataTable()

        MySelectCommand2.Fill(MyDataTable2)
        ' After Close, the rest of the method works only on the two in-memory tables.
        datBase.Close()

        ' Every read below uses MyDataTable(0). With no 様式第九 row for this month and number, the
        ' first access raises an error.
        With xlsSheet
            ' The sheet holds three stacked copies of the form, 61 rows apart: copy 1 starts at
            ' row 3, copy 2 at row 64 and copy 3 at row 125. Every loop over 表頭作成 or 印字位置 writes
            ' the same field into each copy.
            For 表頭作成 = 1 To 3
                ' Only characters 2, 3, 5 and the last are printed, so the value is expected as a
                ' leading character, two year digits, a separator and two month digits.
                xlsSheet.Cells(3 + (61 * (表頭作成 - 1)), 113) = IIf(IsDBNull(MyDataTable(0).Item("実施年月").ToString) = True, "", Mid(MyDataTable(0).Item("実施年月").ToString, 2, 1))
                ' Columns 113 and 117 take the two year characters, and 129 and 133 the two month
                ' characters. A value shaped like "X12/34" therefore prints 1, 2, 3, 4, and rows
                ' 3, 64 and 125 each receive the same four.
                xlsSheet.Cells(3 + (61 * (表頭作成 - 1)), 117) = IIf(IsDBNull(MyDataTable(0).Item("実施年月").ToString) = True, "", Mid(MyDataTable(0).Item("実施年月").ToString, 3, 1))
                ' Column 129 takes character 5, which skips the separator at position 4. Right
                ' then puts the last character in column 133.
                xlsSheet.Cells(3 + (61 * (表頭作成 - 1)), 129) = IIf(IsDBNull(MyDataTable(0).Item("実施年月").ToString) = True, "", Mid(MyDataTable(0).Item("実施年月").ToString, 5, 1))
                xlsSheet.Cells(3 + (61 * (表頭作成 - 1)), 133) = IIf(IsDBNull(MyDataTable(0).Item("実施年月").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("実施年月").ToString, 1))
            Next 表頭作成

            ' Each of the three copies carries one public fund, and copy n prints fund n's payer
            ' number. The matching 利用者登録 field only decides whether the number is printed; the
            ' digits themselves come from the 様式第九 row.
            For 印字位置 = 1 To 3
                ' Each pass handles one copy, so the three If blocks decide which fund's payer
                ' number goes into copy 1, 2 or 3.
                If 印字位置 = 1 Then
                    ' The test reads the 利用者登録 text box as it stands at call time. When the box is
                    ' empty, copy 1's payer boxes are not touched and keep whatever the template
                    ' holds.
                    If 利用者登録.txt公費1負担者番号.Text <> "" Then
                        ' The eight boxes step by 5 columns from 24 to 59. Left, Mid and Right
                        ' together assume exactly eight characters, so a shorter value repeats its
                        ' last character in the final box: "123456" prints 1 to 6, then blank,
                        ' then 6.
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 24) = IIf(IsDBNull(MyDataTable(0).Item("公費1負担者番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費1負担者番号").ToString, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 29) = IIf(IsDBNull(MyDataTable(0).Item("公費1負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1負担者番号").ToString, 2, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 34) = IIf(IsDBNull(MyDataTable(0).Item("公費1負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1負担者番号").ToString, 3, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 39) = IIf(IsDBNull(MyDataTable(0).Item("公費1負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1負担者番号").ToString, 4, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 44) = IIf(IsDBNull(MyDataTable(0).Item("公費1負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1負担者番号").ToString, 5, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 49) = IIf(IsDBNull(MyDataTable(0).Item("公費1負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1負担者番号").ToString, 6, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 54) = IIf(IsDBNull(MyDataTable(0).Item("公費1負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1負担者番号").ToString, 7, 1))
                        ' A null value becomes "" through ToString, and Left, Mid and Right of ""
                        ' all return "". The eight boxes are then set empty, and no error is
                        ' raised.
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 59) = IIf(IsDBNull(MyDataTable(0).Item("公費1負担者番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費1負担者番号").ToString, 1))
                    End If
                End If
                ' Copy 2 starts at row 64 and shows fund 2's payer number only when the fund 2
                ' payer box on 利用者登録 has text.
                If 印字位置 = 2 Then
                    If 利用者登録.txt公費2負担者番号.Text <> "" Then
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 24) = IIf(IsDBNull(MyDataTable(0).Item("公費2負担者番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費2負担者番号").ToString, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 29) = IIf(IsDBNull(MyDataTable(0).Item("公費2負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2負担者番号").ToString, 2, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 34) = IIf(IsDBNull(MyDataTable(0).Item("公費2負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2負担者番号").ToString, 3, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 39) = IIf(IsDBNull(MyDataTable(0).Item("公費2負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2負担者番号").ToString, 4, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 44) = IIf(IsDBNull(MyDataTable(0).Item("公費2負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2負担者番号").ToString, 5, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 49) = IIf(IsDBNull(MyDataTable(0).Item("公費2負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2負担者番号").ToString, 6, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 54) = IIf(IsDBNull(MyDataTable(0).Item("公費2負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2負担者番号").ToString, 7, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 59) = IIf(IsDBNull(MyDataTable(0).Item("公費2負担者番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費2負担者番号").ToString, 1))
                    End If
                End If
                ' Copy 3 starts at row 125 and is handled the same way, with fund 3's column and
                ' text box.
                If 印字位置 = 3 Then
                    If 利用者登録.txt公費3負担者番号.Text <> "" Then
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 24) = IIf(IsDBNull(MyDataTable(0).Item("公費3負担者番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費3負担者番号").ToString, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 29) = IIf(IsDBNull(MyDataTable(0).Item("公費3負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3負担者番号").ToString, 2, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 34) = IIf(IsDBNull(MyDataTable(0).Item("公費3負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3負担者番号").ToString, 3, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 39) = IIf(IsDBNull(MyDataTable(0).Item("公費3負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3負担者番号").ToString, 4, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 44) = IIf(IsDBNull(MyDataTable(0).Item("公費3負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3負担者番号").ToString, 5, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 49) = IIf(IsDBNull(MyDataTable(0).Item("公費3負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3負担者番号").ToString, 6, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 54) = IIf(IsDBNull(MyDataTable(0).Item("公費3負担者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3負担者番号").ToString, 7, 1))
                        xlsSheet.Cells(3 + (61 * (印字位置 - 1)), 59) = IIf(IsDBNull(MyDataTable(0).Item("公費3負担者番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費3負担者番号").ToString, 1))
                    End If
                End If
            Next 印字位置

            ' Recipient numbers take seven boxes from column 24 to 54, one fewer than payer
            ' numbers. The same exact-length assumption applies.
            For 印字位置 = 1 To 3
                ' Recipient numbers follow the same per-copy rule as payer numbers, one row lower.
                ' Each is gated by its fund's recipient box on 利用者登録.
                If 印字位置 = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        ' The boxes are 5 columns apart starting at 24, so characters 1 to 7 land
                        ' in columns 24, 29, 34, 39, 44, 49 and 54.
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 24) = IIf(IsDBNull(MyDataTable(0).Item("公費1受給者番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費1受給者番号").ToString, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 29) = IIf(IsDBNull(MyDataTable(0).Item("公費1受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1受給者番号").ToString, 2, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 34) = IIf(IsDBNull(MyDataTable(0).Item("公費1受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1受給者番号").ToString, 3, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 39) = IIf(IsDBNull(MyDataTable(0).Item("公費1受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1受給者番号").ToString, 4, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 44) = IIf(IsDBNull(MyDataTable(0).Item("公費1受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1受給者番号").ToString, 5, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 49) = IIf(IsDBNull(MyDataTable(0).Item("公費1受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費1受給者番号").ToString, 6, 1))
                        ' For a six-character value such as "123456", characters 1 to 6 fill
                        ' columns 24 to 49, and Right repeats the 6 in column 54.
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 54) = IIf(IsDBNull(MyDataTable(0).Item("公費1受給者番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費1受給者番号").ToString, 1))
                    End If
                End If
                If 印字位置 = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 24) = IIf(IsDBNull(MyDataTable(0).Item("公費2受給者番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費2受給者番号").ToString, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 29) = IIf(IsDBNull(MyDataTable(0).Item("公費2受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2受給者番号").ToString, 2, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 34) = IIf(IsDBNull(MyDataTable(0).Item("公費2受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2受給者番号").ToString, 3, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 39) = IIf(IsDBNull(MyDataTable(0).Item("公費2受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2受給者番号").ToString, 4, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 44) = IIf(IsDBNull(MyDataTable(0).Item("公費2受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2受給者番号").ToString, 5, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 49) = IIf(IsDBNull(MyDataTable(0).Item("公費2受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費2受給者番号").ToString, 6, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 54) = IIf(IsDBNull(MyDataTable(0).Item("公費2受給者番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費2受給者番号").ToString, 1))
                    End If
                End If
                If 印字位置 = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 24) = IIf(IsDBNull(MyDataTable(0).Item("公費3受給者番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費3受給者番号").ToString, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 29) = IIf(IsDBNull(MyDataTable(0).Item("公費3受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3受給者番号").ToString, 2, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 34) = IIf(IsDBNull(MyDataTable(0).Item("公費3受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3受給者番号").ToString, 3, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 39) = IIf(IsDBNull(MyDataTable(0).Item("公費3受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3受給者番号").ToString, 4, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 44) = IIf(IsDBNull(MyDataTable(0).Item("公費3受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3受給者番号").ToString, 5, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 49) = IIf(IsDBNull(MyDataTable(0).Item("公費3受給者番号").ToString) = True, "", Mid(MyDataTable(0).Item("公費3受給者番号").ToString, 6, 1))
                        xlsSheet.Cells(4 + (61 * (印字位置 - 1)), 54) = IIf(IsDBNull(MyDataTable(0).Item("公費3受給者番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費3受給者番号").ToString, 1))
                    End If
                End If
            Next 印字位置

            ' The insurer number has no 利用者登録 test, so it is written into all three copies.
            For 印字位置 = 1 To 3
                ' The insurer number takes six boxes from column 121 to 141, in steps of 4, and
                ' assumes exactly six characters.
                xlsSheet.Cells(5 + (61 * (印字位置 - 1)), 121) = IIf(IsDBNull(MyDataTable(0).Item("保険者番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("保険者番号").ToString, 1))
                xlsSheet.Cells(5 + (61 * (印字位置 - 1)), 125) = IIf(IsDBNull(MyDataTable(0).Item("保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("保険者番号").ToString, 2, 1))
                xlsSheet.Cells(5 + (61 * (印字位置 - 1)), 129) = IIf(IsDBNull(MyDataTable(0).Item("保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("保険者番号").ToString, 3, 1))
                xlsSheet.Cells(5 + (61 * (印字位置 - 1)), 133) = IIf(IsDBNull(MyDataTable(0).Item("保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("保険者番号").ToString, 4, 1))
                xlsSheet.Cells(5 + (61 * (印字位置 - 1)), 137) = IIf(IsDBNull(MyDataTable(0).Item("保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("保険者番号").ToString, 5, 1))
                ' A five-character insurer number such as "12345" prints 1 to 5 in columns 121 to
                ' 137, and Right puts the 5 again in column 141.
                xlsSheet.Cells(5 + (61 * (印字位置 - 1)), 141) = IIf(IsDBNull(MyDataTable(0).Item("保険者番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("保険者番号").ToString, 1))
            Next 印字位置

            ' The insured person's number is also written to every copy, in row 7 of each.
            For 印字位置 = 1 To 3
                ' The insured person's number takes ten boxes from column 21 to 66, in steps of 5,
                ' and assumes exactly ten characters.
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 21) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("被保険者番号").ToString, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 26) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("被保険者番号").ToString, 2, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 31) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("被保険者番号").ToString, 3, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 36) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("被保険者番号").ToString, 4, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 41) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("被保険者番号").ToString, 5, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 46) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("被保険者番号").ToString, 6, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 51) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("被保険者番号").ToString, 7, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 56) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("被保険者番号").ToString, 8, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 61) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Mid(MyDataTable(0).Item("被保険者番号").ToString, 9, 1))
                ' Right fills column 66 with the last character. With exactly ten characters this
                ' is character 10, after Mid has placed characters 2 to 9 in columns 26 to 61.
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 66) = IIf(IsDBNull(MyDataTable(0).Item("被保険者番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("被保険者番号").ToString, 1))
            Next 印字位置

            ' Both values go into every copy: the reading into row 9 and the name into row 10,
            ' each starting at column 21.
            For 印字位置 = 1 To 3
                ' The reading and the name are written whole into one cell each, not split into
                ' boxes.
                xlsSheet.Cells(9 + (61 * (印字位置 - 1)), 21) = IIf(IsDBNull(MyDataTable(0).Item("フリガナ").ToString) = True, "", MyDataTable(0).Item("フリガナ").ToString)
                xlsSheet.Cells(10 + (61 * (印字位置 - 1)), 21) = IIf(IsDBNull(MyDataTable(0).Item("氏名").ToString) = True, "", MyDataTable(0).Item("氏名").ToString)
            Next 印字位置

            ' The collection is fetched once here for the era loop. Later fetches before the
            ' gender and care-level loops return the same sheet's collection, which the admission
            ' and discharge loops also use.
            xlsShapes = xlsSheet.Shapes

            ' Each copy gets its own circle, so one era value adds three ovals to the sheet.
            For 印字位置 = 1 To 3
                ' The era is the first character of 生年月日, and M, T and S each circle a different
                ' position. Any other first character draws no circle, though the date digits are
                ' still printed below.
                If Microsoft.VisualBasic.Left(MyDataTable(0).Item("生年月日").ToString, 1) = "M" Then
                    ' Circles are shapes positioned in points, not in cells, drawn as 12 × 12
                    ' ovals with no fill. The per-copy top offset of 758.25 plays the role of the
                    ' 61-row cell step, so the tops for the three copies are 126.75, 885 and
                    ' 1643.25. If the template's row heights change, the cells move but these
                    ' circles do not.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75, 126.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    ' With the fill hidden, the oval is only an outline, so the printed text under
                    ' it stays readable. SchemeColor 0 picks the outline colour by scheme index,
                    ' and Weight is in points. Every oval in the method uses these same three
                    ' settings.
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                ' A null 生年月日 becomes "" through ToString, so none of the three era tests matches
                ' and no circle is drawn.
                If Microsoft.VisualBasic.Left(MyDataTable(0).Item("生年月日").ToString, 1) = "T" Then
                    ' The T circle sits at left 108, 33 points to the right of the M circle.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 108, 126.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                ' The S circle is another 33.75 points to the right, at 141.75. Values that start
                ' with any other character draw nothing here.
                If Microsoft.VisualBasic.Left(MyDataTable(0).Item("生年月日").ToString, 1) = "S" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 141.75, 126.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
            Next 印字位置

            ' The birth date goes into row 13 of each copy, in the column pairs 21/24, 30/33 and
            ' 39/42.
            For 印字位置 = 1 To 3
                ' Characters 2-3, 5-6, 8 and the last are printed, skipping the separators at
                ' positions 4 and 7. For example, "S10.05.03" prints 1,0,0,5,0,3.
                xlsSheet.Cells(13 + (61 * (印字位置 - 1)), 21) = IIf(IsDBNull(MyDataTable(0).Item("生年月日").ToString) = True, "", Mid(MyDataTable(0).Item("生年月日").ToString, 2, 1))
                ' A null date becomes "", and Mid and Right of "" return "", so all six boxes are
                ' cleared and no error is raised.
                xlsSheet.Cells(13 + (61 * (印字位置 - 1)), 24) = IIf(IsDBNull(MyDataTable(0).Item("生年月日").ToString) = True, "", Mid(MyDataTable(0).Item("生年月日").ToString, 3, 1))
                xlsSheet.Cells(13 + (61 * (印字位置 - 1)), 30) = IIf(IsDBNull(MyDataTable(0).Item("生年月日").ToString) = True, "", Mid(MyDataTable(0).Item("生年月日").ToString, 5, 1))
                xlsSheet.Cells(13 + (61 * (印字位置 - 1)), 33) = IIf(IsDBNull(MyDataTable(0).Item("生年月日").ToString) = True, "", Mid(MyDataTable(0).Item("生年月日").ToString, 6, 1))
                xlsSheet.Cells(13 + (61 * (印字位置 - 1)), 39) = IIf(IsDBNull(MyDataTable(0).Item("生年月日").ToString) = True, "", Mid(MyDataTable(0).Item("生年月日").ToString, 8, 1))
                xlsSheet.Cells(13 + (61 * (印字位置 - 1)), 42) = IIf(IsDBNull(MyDataTable(0).Item("生年月日").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("生年月日").ToString, 1))
            Next 印字位置

            ' Gender circles sit 6 points lower than the era circles: the top is 132.75 in copy 1
            ' and 891 in copy 2.
            For 印字位置 = 1 To 3
                xlsShapes = xlsSheet.Shapes
                ' Only the exact values 男 and 女 draw a circle. Anything else, including an empty
                ' value, leaves both positions unmarked.
                If MyDataTable(0).Item("性別").ToString = "男" Then
                    ' The 男 circle is at left 198. The 女 circle is 30.75 points further right, at
                    ' 228.75.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198, 132.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("性別").ToString = "女" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228.75, 132.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
            Next 印字位置

            ' All care-level circles share the top 158.25 plus the copy offset. Only the left
            ' position changes with the level.
            xlsShapes = xlsSheet.Shapes
            For 印字位置 = 1 To 3
                ' The 要支援 and 要介護 scales share circle positions: level 1 is at 135.75 and level 2
                ' at 156. A value other than the seven listed draws no circle.
                If MyDataTable(0).Item("要介護状態区分").ToString = "要支援1" Then
                    ' Row 14, column 21 gets the whole scale text, whose first word depends on
                    ' whether the value is a 要支援 or a 要介護 level. The oval then marks the level
                    ' number on that text. The cell is written only when a circle is drawn, so an
                    ' unlisted value keeps the template's text.
                    xlsSheet.Cells(14 + (61 * (印字位置 - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    ' Level 1 is circled at left 135.75. The five level positions are about 21
                    ' points apart: 135.75, 156, 177.75, 198.75 and 219.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("要介護状態区分").ToString = "要支援2" Then
                    xlsSheet.Cells(14 + (61 * (印字位置 - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    xlsSheet.Cells(14 + (61 * (印字位置 - 1)), 21) = "要支援　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("要介護状態区分").ToString = "要介護1" Then
                    xlsSheet.Cells(14 + (61 * (印字位置 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    ' 要介護1 and 要支援1 circle the same point, 135.75. Only the scale text written to
                    ' column 21 tells them apart.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 135.75, 158.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("要介護状態区分").ToString = "要介護2" Then
                    xlsSheet.Cells(14 + (61 * (印字位置 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 156, 158.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                ' For 要介護3 in copy 3, the oval goes to left 177.75 and top 158.25 + 1516.5 =
                ' 1674.75.
                If MyDataTable(0).Item("要介護状態区分").ToString = "要介護3" Then
                    xlsSheet.Cells(14 + (61 * (印字位置 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 177.75, 158.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("要介護状態区分").ToString = "要介護4" Then
                    xlsSheet.Cells(14 + (61 * (印字位置 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 198.75, 158.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("要介護状態区分").ToString = "要介護5" Then
                    xlsSheet.Cells(14 + (61 * (印字位置 - 1)), 21) = "要介護　１　・　２　・　３　・　４　・　５"
                    ' 要介護5 is the rightmost position, at left 219.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 219, 158.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
            Next 印字位置

            ' The start and end dates sit in rows 15 and 16 of each copy, in the column pairs
            ' 28/32, 40/44 and 52/56.
            For 印字位置 = 1 To 3
                ' The certification start date uses the same character positions as the birth
                ' date, in columns 28 to 56 of row 15.
                xlsSheet.Cells(15 + (61 * (印字位置 - 1)), 28) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間開始").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間開始").ToString, 2, 1))
                xlsSheet.Cells(15 + (61 * (印字位置 - 1)), 32) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間開始").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間開始").ToString, 3, 1))
                xlsSheet.Cells(15 + (61 * (印字位置 - 1)), 40) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間開始").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間開始").ToString, 5, 1))
                xlsSheet.Cells(15 + (61 * (印字位置 - 1)), 44) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間開始").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間開始").ToString, 6, 1))
                xlsSheet.Cells(15 + (61 * (印字位置 - 1)), 52) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間開始").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間開始").ToString, 8, 1))
                xlsSheet.Cells(15 + (61 * (印字位置 - 1)), 56) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間開始").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("認定有効期間開始").ToString, 1))
            Next 印字位置

            For 印字位置 = 1 To 3
                ' The certification end date uses the same layout one row lower.
                xlsSheet.Cells(16 + (61 * (印字位置 - 1)), 28) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間終了").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間終了").ToString, 2, 1))
                xlsSheet.Cells(16 + (61 * (印字位置 - 1)), 32) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間終了").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間終了").ToString, 3, 1))
                xlsSheet.Cells(16 + (61 * (印字位置 - 1)), 40) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間終了").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間終了").ToString, 5, 1))
                xlsSheet.Cells(16 + (61 * (印字位置 - 1)), 44) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間終了").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間終了").ToString, 6, 1))
                xlsSheet.Cells(16 + (61 * (印字位置 - 1)), 52) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間終了").ToString) = True, "", Mid(MyDataTable(0).Item("認定有効期間終了").ToString, 8, 1))
                xlsSheet.Cells(16 + (61 * (印字位置 - 1)), 56) = IIf(IsDBNull(MyDataTable(0).Item("認定有効期間終了").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("認定有効期間終了").ToString, 1))
            Next 印字位置

            ' The office number is written to row 7, the same row as the insured person's number,
            ' from column 95 onward in each copy.
            For 印字位置 = 1 To 3
                ' The office number takes ten boxes from column 95 to 140 and assumes exactly ten
                ' characters.
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 95) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求事業者事業所番号").ToString, 1))
                ' The boxes are 5 columns apart starting at 95. A nine-character value fills
                ' columns 95 to 135, and Right repeats its last character in column 140.
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 100) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者事業所番号").ToString, 2, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 105) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者事業所番号").ToString, 3, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 110) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者事業所番号").ToString, 4, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 115) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者事業所番号").ToString, 5, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 120) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者事業所番号").ToString, 6, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 125) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者事業所番号").ToString, 7, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 130) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者事業所番号").ToString, 8, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 135) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者事業所番号").ToString, 9, 1))
                xlsSheet.Cells(7 + (61 * (印字位置 - 1)), 140) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("請求事業者事業所番号").ToString, 1))
            Next 印字位置

            ' The office name is written whole into row 9, column 95 of each copy.
            For 印字位置 = 1 To 3
                xlsSheet.Cells(9 + (61 * (印字位置 - 1)), 95) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者事業所名称").ToString) = True, "", MyDataTable(0).Item("請求事業者事業所名称").ToString)
            Next 印字位置

            For 印字位置 = 1 To 3
                ' Characters 1 to 3 and 5 to 8 of the stored "123-4567" fill seven boxes; the hyphen
                ' takes no box.
                xlsSheet.Cells(11 + (61 * (印字位置 - 1)), 99) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者郵便番号").ToString) = True, "", Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求事業者郵便番号").ToString, 1))
                ' The first three characters go to columns 99, 103 and 107. The jump to column 115
                ' skips the hyphen, and characters 5, 6 and 7, followed by the last character,
                ' fill columns 115, 119, 123 and 127.
                xlsSheet.Cells(11 + (61 * (印字位置 - 1)), 103) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者郵便番号").ToString, 2, 1))
                xlsSheet.Cells(11 + (61 * (印字位置 - 1)), 107) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者郵便番号").ToString, 3, 1))
                xlsSheet.Cells(11 + (61 * (印字位置 - 1)), 115) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者郵便番号").ToString, 5, 1))
                xlsSheet.Cells(11 + (61 * (印字位置 - 1)), 119) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者郵便番号").ToString, 6, 1))
                xlsSheet.Cells(11 + (61 * (印字位置 - 1)), 123) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者郵便番号").ToString) = True, "", Mid(MyDataTable(0).Item("請求事業者郵便番号").ToString, 7, 1))
                xlsSheet.Cells(11 + (61 * (印字位置 - 1)), 127) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者郵便番号").ToString) = True, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("請求事業者郵便番号").ToString, 1))
            Next 印字位置

            ' The address is copied whole into row 12, column 95 of each copy.
            For 印字位置 = 1 To 3
                xlsSheet.Cells(12 + (61 * (印字位置 - 1)), 95) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者所在地").ToString) = True, "", MyDataTable(0).Item("請求事業者所在地").ToString)
            Next 印字位置

            For 印字位置 = 1 To 3
                ' The contact text goes whole into row 15, column 108, the same row as the
                ' certification start date.
                xlsSheet.Cells(15 + (61 * (印字位置 - 1)), 108) = IIf(IsDBNull(MyDataTable(0).Item("請求事業者連絡先").ToString) = True, "", MyDataTable(0).Item("請求事業者連絡先").ToString)
            Next 印字位置

            ' Admission and discharge dates share row 18 of each copy. Admission uses columns 16
            ' to 37 and discharge uses columns 52 to 73.
            For 印字位置 = 1 To 3
                ' The admission date uses the same character positions as the birth date, starting
                ' at column 16.
                If Not IsDBNull(MyDataTable(0).Item("入所年月日").ToString) Then
                    ' The admission date is split into the pairs 16/19, 25/28 and 34/37. A null
                    ' date becomes "" and clears all six boxes.
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 16) = Mid(MyDataTable(0).Item("入所年月日").ToString, 2, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 19) = Mid(MyDataTable(0).Item("入所年月日").ToString, 3, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 25) = Mid(MyDataTable(0).Item("入所年月日").ToString, 5, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 28) = Mid(MyDataTable(0).Item("入所年月日").ToString, 6, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 34) = Mid(MyDataTable(0).Item("入所年月日").ToString, 8, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 37) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("入所年月日").ToString, 1)
                End If
            Next 印字位置

            For 印字位置 = 1 To 3
                ' Discharge is written separately from admission. A resident with only an
                ' admission date therefore gets empty discharge boxes in each copy, because the
                ' null becomes "".
                If Not IsDBNull(MyDataTable(0).Item("退所年月日").ToString) Then
                    ' The discharge date uses the same layout, starting at column 52 of the same
                    ' row.
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 52) = Mid(MyDataTable(0).Item("退所年月日").ToString, 2, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 55) = Mid(MyDataTable(0).Item("退所年月日").ToString, 3, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 61) = Mid(MyDataTable(0).Item("退所年月日").ToString, 5, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 64) = Mid(MyDataTable(0).Item("退所年月日").ToString, 6, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 70) = Mid(MyDataTable(0).Item("退所年月日").ToString, 8, 1)
                    xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 73) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("退所年月日").ToString, 1)
                End If
            Next 印字位置

            For 印字位置 = 1 To 3
                ' Day counts take two boxes, so "31" prints 3,1 and "7" prints blank,7. Three or
                ' more characters show only the last digit.
                xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 97) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("入所実日数").ToString) = 2, Microsoft.VisualBasic.Left(MyDataTable(0).Item("入所実日数").ToString, 1), "")
                ' Right always writes the last digit, so a stored 0 prints 0 in column 100. A null
                ' count becomes "" and leaves both boxes empty.
                xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 100) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("入所実日数").ToString, 1)
            Next 印字位置

            For 印字位置 = 1 To 3
                ' Overnight-stay days use the same two-box rule as 入所実日数.
                xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 114) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("外泊日数").ToString) = 2, Microsoft.VisualBasic.Left(MyDataTable(0).Item("外泊日数").ToString, 1), "")
                ' Columns 114 and 117 hold the two boxes, so "12" prints 1,2 and "3" prints
                ' blank,3.
                xlsSheet.Cells(18 + (61 * (印字位置 - 1)), 117) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("外泊日数").ToString, 1)
            Next 印字位置

            ' Each copy can receive one circle here, chosen by an exact text match on 入所前の状況. A
            ' null value becomes "" and matches none of the eight options.
            For 印字位置 = 1 To 3
                ' The eight options sit on two lines, with tops at 230 and 239.25 in the first
                ' copy. Only an exact match draws a circle.
                If MyDataTable(0).Item("入所前の状況").ToString = "居宅" Then
                    ' 居宅 and 介護療養型医療施設 share left 260.25, one on each line, 9.25 points apart
                    ' vertically.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 260.25, 230 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("入所前の状況").ToString = "医療機関" Then
                    ' 医療機関 is the second option on the upper line, at left 283.5.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 283.5, 230 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("入所前の状況").ToString = "介護老人福祉施設" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 319.5, 230 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("入所前の状況").ToString = "介護老人保健施設" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 384, 230 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("入所前の状況").ToString = "介護療養型医療施設" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 260.25, 239.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("入所前の状況").ToString = "特定施設入居者生活介護" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 331.5, 239.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("入所前の状況").ToString = "認知症対応型共同生活介護" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 422.25, 239.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("入所前の状況").ToString = "その他" Then
                    ' For その他 in copy 2, the circle goes to left 500.5 and top 239.25 + 758.25 =
                    ' 997.5.
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 500.5, 239.25 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
            Next 印字位置

            ' Circles for 退所後の状況 sit on one line, at top 257.75 in copy 1. 居宅 is circled at left
            ' 75.75.
            For 印字位置 = 1 To 3
                If MyDataTable(0).Item("退所後の状況").ToString = "居宅" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 75.75, 257.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("退所後の状況").ToString = "" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 104.25, 257.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("退所後の状況").ToString = "" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 165, 257.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("退所後の状況").ToString = "" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 192.75, 257.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("退所後の状況").ToString = "" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 228, 257.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("退所後の状況").ToString = "" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 321, 257.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("退所後の状況").ToString = "" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 416.25, 257.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If
                If MyDataTable(0).Item("退所後の状況").ToString = "" Then
                    xlsShape = xlsShapes.AddShape(Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, 511.5, 257.75 + (758.25 * (印字位置 - 1)), 12, 12)
                    xlsShape.Fill.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlsShape.Line.ForeColor.SchemeColor = 0
                    xlsShape.Line.Weight = 0.75
                End If

            Next 印字位置

            ' The insurance unit total goes to row 48 of each copy, in six boxes at columns 25 to
            ' 50.
            For 印字位置 = 1 To 3
                If Not IsDBNull(MyDataTable(0).Item("単位数合計保険分").ToString) Then
                    ' The value is right-aligned into six boxes at columns 25 to 50. For each box,
                    ' the nested IIf picks the character that lands there for the value's length,
                    ' so "1234" gives blank, blank, 1, 2, 3, 4. A value longer than six characters
                    ' leaves the first five boxes blank and shows only its last digit.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 25) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 6, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計保険分").ToString, 1), "")
                    ' For "12345" the length is 5, so column 25 is blank and columns 30 to 50 read
                    ' 1, 2, 3, 4, 5.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 30) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 6, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 5, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計保険分").ToString, 1), ""))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 35) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 6, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 5, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 4, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計保険分").ToString, 1), "")))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 40) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 6, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 5, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 4, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 3, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計保険分").ToString, 1), ""))))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 45) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 6, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 5, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 5, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 4, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 3, Mid(MyDataTable(0).Item("単位数合計保険分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計保険分").ToString) = 2, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計保険分").ToString, 1), "")))))
                    ' Right writes the last character for any length. A null total becomes ""
                    ' here, so every IIf above yields "" and all six boxes end up empty.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 50) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("単位数合計保険分").ToString, 1)
                End If
            Next 印字位置

            ' This block tests the raw column value rather than its ToString, so a null total
            ' skips the block and the six boxes keep the template's contents.
            For 印字位置 = 1 To 3
                If Not IsDBNull(MyDataTable(0).Item("単位数合計公費分")) Then
                    ' The public-fund unit total uses the same six-box right alignment, at columns
                    ' 55 to 80.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 55) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 6, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計公費分").ToString, 1), "")
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 60) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 6, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 5, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計公費分").ToString, 1), ""))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 65) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 6, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 5, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 4, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計公費分").ToString, 1), "")))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 70) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 6, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 5, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 4, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 3, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計公費分").ToString, 1), ""))))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 75) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 6, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 5, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 5, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 4, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 3, Mid(MyDataTable(0).Item("単位数合計公費分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数合計公費分").ToString) = 2, Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数合計公費分").ToString, 1), "")))))
                    ' A zero total leaves even the last box blank, so the whole field prints
                    ' empty. The insurance total in the loop above prints a lone 0 in the same
                    ' case.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 80) = IIf(MyDataTable(0).Item("単位数合計公費分").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("単位数合計公費分").ToString, 1))
                End If
            Next 印字位置

            ' The insurance special-treatment total also goes to row 48, in the boxes to the right
            ' of the public-fund total.
            For 印字位置 = 1 To 3
                If Not IsDBNull(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) Then
                    ' The insurance special-treatment total uses the same layout, at columns 85 to
                    ' 110.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 85) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 6, Microsoft.VisualBasic.Left(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 1), "")
                    ' For "250" the length is 3, so columns 85 to 95 are blank and column 100 gets
                    ' 2, column 105 gets 5 and column 110 gets 0. The zero rule blanks only a
                    ' whole value of 0.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 90) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 1), ""))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 95) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 1), "")))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 100) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 4, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 1), ""))))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 105) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 6, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 5, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 5, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 4, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 3, Mid(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("保険分特定治療単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 1), "")))))
                    ' Same zero rule as the public-fund total: a value of 0 prints nothing in any
                    ' box.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 110) = IIf(MyDataTable(0).Item("保険分特定治療単位数合計").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("保険分特定治療単位数合計").ToString, 1))
                End If
            Next 印字位置

            ' The public special-treatment total is the last of the four row-48 totals. A null
            ' value becomes "" through ToString, and comparing "" with 0 for column 140 raises an
            ' error at run time.
            For 印字位置 = 1 To 3
                If Not IsDBNull(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) Then
                    ' The public special-treatment total uses the same layout, at columns 115 to
                    ' 140.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 115) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 6, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 1), "")
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 120) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 1), ""))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 125) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 1), "")))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 130) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 4, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 1), ""))))
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 135) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 6, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 5, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 5, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 4, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 3, Mid(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("公費分特定治療単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 1), "")))))
                    ' Same zero rule: a value of 0 leaves all six boxes blank.
                    xlsSheet.Cells(48 + (61 * (印字位置 - 1)), 140) = IIf(MyDataTable(0).Item("公費分特定治療単位数合計").ToString = 0, "", Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費分特定治療単位数合計").ToString, 1))
                End If
            Next 印字位置

            ' The unit price is written to every copy, in row 49 at columns 25 to 40, with no null
            ' test.
            For 印字位置 = 1 To 3
                ' The unit price is split around a decimal point at position 3. "10.9" prints
                ' 1,0,9,0, "10.72" prints 1,0,7,2 and "10" prints 1,0,0,0. The layout assumes
                ' exactly two digits before the point.
                xlsSheet.Cells(49 + (61 * (印字位置 - 1)), 25) = Microsoft.VisualBasic.Left(MyDataTable(0).Item("単位数単価保険分").ToString, 1)
                ' Column 30 always takes character 2, whatever the length.
                xlsSheet.Cells(49 + (61 * (印字位置 - 1)), 30) = Mid(MyDataTable(0).Item("単位数単価保険分").ToString, 2, 1)
                xlsSheet.Cells(49 + (61 * (印字位置 - 1)), 35) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数単価保険分").ToString) = 2, 0, Mid(MyDataTable(0).Item("単位数単価保険分").ToString, 4, 1))
                ' Column 40 is the second decimal place. A four-character value has only one
                ' decimal, so 0 is written. Every other length reaches Right: "10.72" gives 2, and
                ' "10" gives its last digit, 0.
                xlsSheet.Cells(49 + (61 * (印字位置 - 1)), 40) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("単位数単価保険分").ToString) = 4, 0, Microsoft.VisualBasic.Right(MyDataTable(0).Item("単位数単価保険分").ToString, 1))
            Next 印字位置

            ' The insurance rate goes to row 50 of every copy, at columns 25 to 35.
            For 印字位置 = 1 To 3
                ' A rate of 100 prints 1,0,0. Below 100 the hundreds box is blank and the two
                ' digits follow, so "90" prints blank,9,0. The rate string is compared with a
                ' number at run time, so an empty rate raises an error, and a one-digit rate
                ' prints its digit twice.
                xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 25) = IIf(MyDataTable(0).Item("保険給付率").ToString = 100, 1, "")
                ' For 100 the test is false, so column 30 gets 0, and Right then gives 0 to
                ' complete 1,0,0.
                xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 30) = IIf(MyDataTable(0).Item("保険給付率").ToString < 100, Microsoft.VisualBasic.Left(MyDataTable(0).Item("保険給付率").ToString, 1), 0)
                xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 35) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("保険給付率").ToString, 1)
            Next 印字位置

            ' Each copy prints the rate of its own fund: copy 1 fund 1, copy 2 fund 2, copy 3 fund
            ' 3. A rate is printed only when that fund's recipient number is filled in on 利用者登録.
            For 印字位置 = 1 To 3
                ' Fund rates use columns 55, 60 and 65 of row 50, with the same three-box rule as
                ' the insurance rate. For a rate of 90 in copy 1, they read blank, 9, 0.
                If 印字位置 = 1 Then
                    If 利用者登録.txt公費1受給者番号.Text <> "" Then
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 55) = IIf(MyDataTable(0).Item("公費1給付率").ToString = 100, 1, "")
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 60) = IIf(MyDataTable(0).Item("公費1給付率").ToString < 100, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費1給付率").ToString, 1), 0)
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 65) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費1給付率").ToString, 1)
                    End If
                End If
                If 印字位置 = 2 Then
                    If 利用者登録.txt公費2受給者番号.Text <> "" Then
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 55) = IIf(MyDataTable(0).Item("公費2給付率").ToString = 100, 1, "")
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 60) = IIf(MyDataTable(0).Item("公費2給付率").ToString < 100, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費2給付率").ToString, 1), 0)
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 65) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費2給付率").ToString, 1)
                    End If
                End If
                If 印字位置 = 3 Then
                    If 利用者登録.txt公費3受給者番号.Text <> "" Then
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 55) = IIf(MyDataTable(0).Item("公費3給付率").ToString = 100, 1, "")
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 60) = IIf(MyDataTable(0).Item("公費3給付率").ToString < 100, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費3給付率").ToString, 1), 0)
                        xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 65) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費3給付率").ToString, 1)
                    End If
                End If
            Next 印字位置

            ' The insurance special-treatment rate goes into columns 85 to 95 of all three copies,
            ' but only while the fund 2 recipient box on 利用者登録 holds text.
            For 印字位置 = 1 To 3
                If Not 利用者登録.txt公費2受給者番号.Text = "" Then
                    xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 85) = IIf(MyDataTable(0).Item("保険分特定治療給付率").ToString = 100, 1, "")
                    xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 90) = IIf(MyDataTable(0).Item("保険分特定治療給付率").ToString < 100, Microsoft.VisualBasic.Left(MyDataTable(0).Item("保険分特定治療給付率").ToString, 1), 0)
                    xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 95) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("保険分特定治療給付率").ToString, 1)
                End If
            Next 印字位置

            ' The public special-treatment rate goes into columns 115 to 125 of all three copies,
            ' but only while the fund 3 recipient box on 利用者登録 holds text.
            For 印字位置 = 1 To 3
                If Not 利用者登録.txt公費3受給者番号.Text = "" Then
                    xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 115) = IIf(MyDataTable(0).Item("公費分特定治療給付率").ToString = 100, 1, "")
                    xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 120) = IIf(MyDataTable(0).Item("公費分特定治療給付率").ToString < 100, Microsoft.VisualBasic.Left(MyDataTable(0).Item("公費分特定治療給付率").ToString, 1), 0)
                    xlsSheet.Cells(50 + (61 * (印字位置 - 1)), 125) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("公費分特定治療給付率").ToString, 1)
                End If
            Next 印字位置

            ' Row 51 holds the claim amounts. The insurance amount is printed in every copy.
            For 印字位置 = 1 To 3
                If Not IsDBNull(MyDataTable(0).Item("請求額保険分").ToString) Then
                    ' The insurance claim amount uses the same six-box right alignment, on row 51
                    ' at columns 25 to 50.
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 25) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 6, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額保険分").ToString, 1), "")
                    ' For "980", columns 25 to 35 stay blank, and columns 40, 45 and 50 read 9, 8,
                    ' 0.
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 30) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 6, Mid(MyDataTable(0).Item("請求額保険分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 5, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額保険分").ToString, 1), ""))
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 35) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 6, Mid(MyDataTable(0).Item("請求額保険分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 5, Mid(MyDataTable(0).Item("請求額保険分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 4, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額保険分").ToString, 1), "")))
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 40) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 6, Mid(MyDataTable(0).Item("請求額保険分").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 5, Mid(MyDataTable(0).Item("請求額保険分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 4, Mid(MyDataTable(0).Item("請求額保険分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 3, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額保険分").ToString, 1), ""))))
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 45) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 6, Mid(MyDataTable(0).Item("請求額保険分").ToString, 5, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 5, Mid(MyDataTable(0).Item("請求額保険分").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 4, Mid(MyDataTable(0).Item("請求額保険分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 3, Mid(MyDataTable(0).Item("請求額保険分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額保険分").ToString) = 2, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額保険分").ToString, 1), "")))))
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 50) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("請求額保険分").ToString, 1)
                End If
            Next 印字位置

            ' Only copy 1 prints the stored 請求額公費分. Copy 2 prints the amount computed below, and
            ' copy 3 leaves this field empty.
            For 印字位置 = 1 To 3
                If 印字位置 = 1 Then
                    ' A null 請求額公費分 becomes "", so the block is skipped and copy 1's boxes keep
                    ' the template's contents. A stored 0 sets only column 80, to 0.
                    If MyDataTable(0).Item("請求額公費分").ToString <> "" Then
                        xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 55) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 6, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額公費分").ToString, 1), "")
                        xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 60) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 6, Mid(MyDataTable(0).Item("請求額公費分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 5, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額公費分").ToString, 1), ""))
                        xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 65) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 6, Mid(MyDataTable(0).Item("請求額公費分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 5, Mid(MyDataTable(0).Item("請求額公費分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 4, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額公費分").ToString, 1), "")))
                        xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 70) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 6, Mid(MyDataTable(0).Item("請求額公費分").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 5, Mid(MyDataTable(0).Item("請求額公費分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 4, Mid(MyDataTable(0).Item("請求額公費分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 3, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額公費分").ToString, 1), ""))))
                        xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 75) = IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 6, Mid(MyDataTable(0).Item("請求額公費分").ToString, 5, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 5, Mid(MyDataTable(0).Item("請求額公費分").ToString, 4, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 4, Mid(MyDataTable(0).Item("請求額公費分").ToString, 3, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 3, Mid(MyDataTable(0).Item("請求額公費分").ToString, 2, 1), IIf(Microsoft.VisualBasic.Len(MyDataTable(0).Item("請求額公費分").ToString) = 2, Microsoft.VisualBasic.Left(MyDataTable(0).Item("請求額公費分").ToString, 1), "")))))
                        xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 80) = Microsoft.VisualBasic.Right(MyDataTable(0).Item("請求額公費分").ToString, 1)
                    End If
                End If
                ' Copy 2 is the only copy whose public-fund amount is computed, and no branch
                ' exists for copy 3.
                If 印字位置 = 2 Then
                    ' The Double result of the expression is converted to Integer on assignment.
                    ' Any fraction left after subtracting 利用者負担額公費分 is rounded, with halves going
                    ' to the even number, and a value beyond the Integer range raises an overflow
                    ' error.
                    Dim wk請求額保険外公費1 As Integer
                    ' Copy 2's public-fund claim is computed here rather than read from 請求額公費分.
                    ' Fund 2 pays what the insurance and fund 1 leave: units × unit price × (fund 2
                    ' rate − the larger of the insurance and fund 1 rates) / 100, truncated by Int,
                    ' minus 利用者負担額公費分. For example, 10000 units at 10.9 with rates 100 and 90
                    ' (fund 1 without a rate) gives Int(10000 × 10.9 × 10 / 100) = 10900, and with a
                    ' charge of 0 the boxes read 1,0,9,0,0; after a fund 1 of 100 it is 0. A
                    ' blank unit total counts as 0; the other string columns are converted to
                    ' numbers at run time, so an empty or non-numeric value in them raises an error.
                    wk請求額保険外公費1 = Int(Val(MyDataTable(0).Item("単位数合計公費分").ToString) * MyDataTable(0).Item("単位数単価保険分").ToString * (Val(MyDataTable(0).Item("公費2給付率").ToString) - Math.Max(Val(MyDataTable(0).Item("保険給付率").ToString), Val(MyDataTable(0).Item("公費1給付率").ToString))) / 100) - MyDataTable(0).Item("利用者負担額公費分").ToString
                    ' This uses the same right-aligned six-box layout as the stored amounts, with
                    ' the length taken from CStr of the result. A negative result keeps its minus
                    ' sign as the first character, and that sign occupies a box.
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 55) = IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 6, Microsoft.VisualBasic.Left(wk請求額保険外公費1, 1), "")
                    ' Left, Mid and Right receive the Integer and work on its string form. This is
                    ' why the lengths tested are those of CStr(wk請求額保険外公費1).
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 60) = IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 6, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 2, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 5, Microsoft.VisualBasic.Left(wk請求額保険外公費1, 1), ""))
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 65) = IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 6, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 3, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 5, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 2, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 4, Microsoft.VisualBasic.Left(wk請求額保険外公費1, 1), "")))
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 70) = IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 6, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 4, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 5, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 3, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 4, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 2, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 3, Microsoft.VisualBasic.Left(wk請求額保険外公費1, 1), ""))))
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 75) = IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 6, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 5, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 5, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 4, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 4, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 3, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 3, Microsoft.VisualBasic.Mid(wk請求額保険外公費1, 2, 1), IIf(Microsoft.VisualBasic.Len(CStr(wk請求額保険外公費1)) = 2, Microsoft.VisualBasic.Left(wk請求額保険外公費1, 1), "")))))
                    ' A result of 0 has length 1, so only column 80 is set, to 0. A result of -500
                    ' has length 4 and reads -, 5, 0, 0 across columns 65 to 80.
                    xlsSheet.Cells(51 + (61 * (印字位置 - 1)), 80) = Microsoft.VisualBasic.Right(wk請求額保険外公費1, 1)
                End If
            Next 印字位置

        End With

        ' Prompts are suppressed so SaveAs and Close do not stop on a dialog in the hidden
        ' instance. They are switched back on afterwards.
        xlsApp.DisplayAlerts = False

        ' Version is a string such as "12.0" that is compared numerically at run time. The .xlsx
        ' format needs version 12 or later, and the save happens only in this branch.
        If xlsApp.Version >= 12 Then
            ' strSave is built exactly like strFilename at the top, so the saved file is the one
            ' that was checked for, and deleted if present, at the start.
            Dim strSave As String
            strSave = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & 帳票名 & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the template opened above, because this new instance has opened no
            ' other workbook.
            xlsApp.ActiveWorkbook.SaveAs(strSave)

            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close(True) saves once more, to the path SaveAs has just set.
            xlsApp.ActiveWorkbook.Close(True)
        End If

        ' The Finally turns alerts off again right after this, so Quit runs with alerts off on
        ' both the normal path and the error path.
        xlsApp.DisplayAlerts = True

        Finally
            ' With alerts off, Quit closes any workbook still open without asking. A template left
            ' unsaved, after an error or below version 12, is discarded rather than leaving the
            ' hidden instance waiting on a prompt.
            xlsApp.DisplayAlerts = False
            ' Quit asks the hidden instance to close. The COM references still held decide when
            ' its process actually ends.
            xlsApp.Quit()
            ' MRComObject receives only the application object, after Quit. It is the one Excel
            ' reference that this Finally can name.
            MRComObject(xlsApp)
            ' The forced collection lets the runtime reclaim the wrappers still held for the other
            ' Excel objects, which are never passed to MRComObject.
            GC.Collect()
        End Try

    End Sub

End Module
