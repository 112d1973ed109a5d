' Fills a three-page statement workbook through Excel COM interop, taking amounts from one 様式第二
' record and service lines from the rows of DataGridView2. The workbook must already exist in
' Documents. It is opened, its first worksheet is filled, and it is saved back under the same
' name. All three pages sit on that one worksheet, 62 rows apart, so each page cell is addressed
' as a base row plus 62 times the page index. Amounts are spread one character per box and aligned
' to the right. The Finally block hands every Excel reference to MRComObject and quits Excel
' whether or not filling succeeded.
Imports Microsoft.Office.Interop
Imports System
Imports System.Data
Imports System.Data.OleDb

Partial Module 帳票様式第二の二複数公費3作成

    ''' <summary>
    ''' Fills all three pages of the statement workbook the first step saved, for the person and
    ''' month on the 提供サービス_実績フォロー form. Amounts come from one 様式第二 record and service lines from
    ''' DataGridView2. The result is saved back to the user's Documents folder.
    ''' </summary>
    Public Sub 様式第二5()

        ' The connection, adapter and table are used only for the database read. After the
        ' connection closes, the table still holds the fetched rows in memory, and every amount
        ' below is read from its first row.
        Dim Cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        ' Excel objects are held one per level (application, workbook collection, workbook, sheet
        ' collection and sheet), so each one can be passed to MRComObject on its own in the
        ' Finally block.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlbook As Microsoft.Office.Interop.Excel.Workbook
        ' p holds the full path of the workbook to open. The save step builds the same path again
        ' instead of reading p.
        Dim p As String
        Dim xlsheets As Microsoft.Office.Interop.Excel.Sheets
        Dim xlSheet1 As Microsoft.Office.Interop.Excel.Worksheet

        ' Excel is started before Try. If it cannot be created, nothing exists to clean up. Any
        ' failure after this point reaches the Finally block, which quits this instance.
        xlApp = New Microsoft.Office.Interop.Excel.Application
        xlBooks = xlApp.Workbooks
        ' Everything from opening the file to saving it sits inside Try, so an error while filling
        ' still leads to Quit. The error itself is not caught here and passes on to the caller
        ' after cleanup.
        Try


        ' The workbook must already exist in Documents, named from the person's name and the
        ' month text exactly as shown on the form. Open fails if either text differs from the name
        ' the file was saved under.
        p = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' Open passes False as UpdateLinks, so links to other workbooks are not refreshed on
        ' opening. If the file is missing, Open throws and control goes straight to Finally.
        xlbook = xlBooks.Open(p, False)
        xlsheets = xlbook.Worksheets
        ' Only the first worksheet is used. All three pages of the statement are laid out down
        ' this one sheet, 62 rows per page.
        xlSheet1 = CType(xlsheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)    'シートの選択

        ' Excel stays hidden, so no window appears while the cells are written.
        xlApp.Visible = False

        xlApp.Visible = False

        ' The database is opened from a fixed file path with the Jet 4.0 provider. That provider
        ' exists only for 32-bit processes, so this connection opens only when the program runs as
        ' 32-bit.
        Cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Cn.Open()
        ' OleDb binds parameters by position, not by name, so the single ? is filled by the one
        ' parameter added below whatever its name is. 整理番号 goes into the SQL as the number Val
        ' returns. Text that starts with digits keeps them, so "12a" becomes 12, and text with no
        ' leading digits, such as "abc", becomes 0.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
        ' 実施年月 is matched using the combo box text. The file name uses the same text, so the
        ' record and the workbook refer to the same month.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable()
        ' Fill finds the connection already open and leaves it open for the Close below. If no
        ' record matches, dt has no rows and the first dt(0) below throws, which sends control to
        ' Finally without saving. If several records match, only the first is used.
        da.Fill(dt)
        Cn.Close()

        ' Every write below goes to the first worksheet through With. Each assignment to .Cells
        ' sets that cell's value.
        With xlSheet1
            ' j runs from 1 to 3 so the same value is written on each page. The row 59 + 62 * (j -
            ' 1) gives 59, 121 and 183.
            For j As Integer = 1 To 3

                If Not IsDBNull(dt(0)("受領すべき利用者負担の総額65").ToString()) Then

                    ' The six boxes, columns 47 to 67 in steps of 4, each take one digit of
                    ' 受領すべき利用者負担の総額65, aligned to the right. Every box is blank when 軽減率 compares
                    ' equal to 0. For "12345" (length 5), box 47 stays blank, 51 gets "1", 55 "2",
                    ' 59 "3", 63 "4" and 67 "5".
                    .Cells(59 + 62 * (j - 1), 47) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Left(dt(0).Item("受領すべき利用者負担の総額65").ToString, 1), ""))
                    .Cells(59 + 62 * (j - 1), 51) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 5, Left(dt(0).Item("受領すべき利用者負担の総額65").ToString, 1), "")))
                    ' For "3456" (length 4), this box takes "3" through Left, and boxes 47 and 51
                    ' stay blank because no branch before them matches length 4.
                    .Cells(59 + 62 * (j - 1), 55) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 5, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 4, Left(dt(0).Item("受領すべき利用者負担の総額65").ToString, 1), ""))))
                    .Cells(59 + 62 * (j - 1), 59) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 5, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 4, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 3, Left(dt(0).Item("受領すべき利用者負担の総額65").ToString, 1), "")))))
                    .Cells(59 + 62 * (j - 1), 63) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 6, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 5, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 5, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 4, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 3, Mid(dt(0).Item("受領すべき利用者負担の総額65").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額65").ToString) = 2, Left(dt(0).Item("受領すべき利用者負担の総額65").ToString, 1), ""))))))
                    ' The last box always takes the rightmost character whatever the length. A
                    ' one-digit amount such as "7" fills only column 67. A text longer than six
                    ' characters also fills only this box, because every other branch needs a
                    ' length of 6 or less.
                    .Cells(59 + 62 * (j - 1), 67) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", Right(dt(0).Item("受領すべき利用者負担の総額65").ToString, 1))


                End If
            Next

            ' 軽減額65 is split the same way into columns 71 to 91 and is also blanked when 軽減率
            ' compares equal to 0. For "800", the boxes read blank, blank, blank, "8", "0", "0".
            For j As Integer = 1 To 3

                If Not IsDBNull(dt(0).Item("軽減額65").ToString()) Then

                    .Cells(59 + 62 * (j - 1), 71) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額65").ToString) = 6, Left(dt(0).Item("軽減額65").ToString, 1), ""))
                    .Cells(59 + 62 * (j - 1), 75) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額65").ToString) = 6, Mid(dt(0).Item("軽減額65").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 5, Left(dt(0).Item("軽減額65").ToString, 1), "")))
                    .Cells(59 + 62 * (j - 1), 79) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額65").ToString) = 6, Mid(dt(0).Item("軽減額65").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 5, Mid(dt(0).Item("軽減額65").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 4, Left(dt(0).Item("軽減額65").ToString, 1), ""))))
                    .Cells(59 + 62 * (j - 1), 83) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額65").ToString) = 6, Mid(dt(0).Item("軽減額65").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 5, Mid(dt(0).Item("軽減額65").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 4, Mid(dt(0).Item("軽減額65").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 3, Left(dt(0).Item("軽減額65").ToString, 1), "")))))
                    .Cells(59 + 62 * (j - 1), 87) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額65").ToString) = 6, Mid(dt(0).Item("軽減額65").ToString, 5, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 5, Mid(dt(0).Item("軽減額65").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 4, Mid(dt(0).Item("軽減額65").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 3, Mid(dt(0).Item("軽減額65").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額65").ToString) = 2, Left(dt(0).Item("軽減額65").ToString, 1), ""))))))
                    .Cells(59 + 62 * (j - 1), 91) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", Right(dt(0).Item("軽減額65").ToString, 1))

                End If
            Next

            ' Uses the same six-box split for 軽減後利用者負担額65, starting at column 95. The boxes
            ' step by 4 from 95 to 115, like the other two amounts.
            For j As Integer = 1 To 3

                If Not IsDBNull(dt(0).Item("軽減後利用者負担額65").ToString()) Then

                    .Cells(59 + 62 * (j - 1), 95) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 6, Left(dt(0).Item("軽減後利用者負担額65").ToString, 1), ""))
                    .Cells(59 + 62 * (j - 1), 99) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 6, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 5, Left(dt(0).Item("軽減後利用者負担額65").ToString, 1), "")))
                    .Cells(59 + 62 * (j - 1), 103) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 6, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 5, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 4, Left(dt(0).Item("軽減後利用者負担額65").ToString, 1), ""))))
                    .Cells(59 + 62 * (j - 1), 107) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 6, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 5, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 4, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 3, Left(dt(0).Item("軽減後利用者負担額65").ToString, 1), "")))))
                    .Cells(59 + 62 * (j - 1), 111) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 6, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 5, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 5, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 4, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 3, Mid(dt(0).Item("軽減後利用者負担額65").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額65").ToString) = 2, Left(dt(0).Item("軽減後利用者負担額65").ToString, 1), ""))))))
                    .Cells(59 + 62 * (j - 1), 115) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", Right(dt(0).Item("軽減後利用者負担額65").ToString, 1))
                End If
            Next

            ' 備考65 is copied unchanged to column 119 on rows 59, 121 and 183. A null field turns
            ' into an empty string through ToString, so an empty string is written either way.
            For j As Integer = 1 To 3

                .Cells(59 + 62 * (j - 1), 119) = IIf(IsDBNull(dt(0).Item("備考65").ToString), "", dt(0).Item("備考65").ToString)
            Next

            ' The second amount set, the fields ending in 74, goes one row lower, on rows 60, 122
            ' and 184. It uses the same columns and the same 軽減率 rule as the 65 fields.
            For j As Integer = 1 To 3
                If Not IsDBNull(dt(0).Item("受領すべき利用者負担の総額74").ToString()) Then


                    ' For "100000" (length 6), the boxes from 47 to 67 read "1", "0", "0", "0",
                    ' "0", "0". Only at length 6 is column 47 filled.
                    .Cells(60 + 62 * (j - 1), 47) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Left(dt(0).Item("受領すべき利用者負担の総額74").ToString, 1), ""))
                    .Cells(60 + 62 * (j - 1), 51) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 5, Left(dt(0).Item("受領すべき利用者負担の総額74").ToString, 1), "")))
                    .Cells(60 + 62 * (j - 1), 55) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 5, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 4, Left(dt(0).Item("受領すべき利用者負担の総額74").ToString, 1), ""))))
                    .Cells(60 + 62 * (j - 1), 59) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 5, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 4, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 3, Left(dt(0).Item("受領すべき利用者負担の総額74").ToString, 1), "")))))
                    .Cells(60 + 62 * (j - 1), 63) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 6, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 5, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 5, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 4, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 4, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 3, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 3, Mid(dt(0).Item("受領すべき利用者負担の総額74").ToString, 2, 1), IIf(Len(dt(0).Item("受領すべき利用者負担の総額74").ToString) = 2, Left(dt(0).Item("受領すべき利用者負担の総額74").ToString, 1), ""))))))
                    .Cells(60 + 62 * (j - 1), 67) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", Right(dt(0).Item("受領すべき利用者負担の総額74").ToString, 1))


                End If
            Next

            ' 軽減額74 fills columns 71 to 91 of rows 60, 122 and 184 in the same way as 軽減額65 above.
            For j As Integer = 1 To 3

                If Not IsDBNull(dt(0).Item("軽減額74").ToString()) Then

                    .Cells(60 + 62 * (j - 1), 71) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額74").ToString) = 6, Left(dt(0).Item("軽減額74").ToString, 1), ""))
                    .Cells(60 + 62 * (j - 1), 75) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額74").ToString) = 6, Mid(dt(0).Item("軽減額74").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 5, Left(dt(0).Item("軽減額74").ToString, 1), "")))
                    .Cells(60 + 62 * (j - 1), 79) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額74").ToString) = 6, Mid(dt(0).Item("軽減額74").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 5, Mid(dt(0).Item("軽減額74").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 4, Left(dt(0).Item("軽減額74").ToString, 1), ""))))
                    .Cells(60 + 62 * (j - 1), 83) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額74").ToString) = 6, Mid(dt(0).Item("軽減額74").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 5, Mid(dt(0).Item("軽減額74").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 4, Mid(dt(0).Item("軽減額74").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 3, Left(dt(0).Item("軽減額74").ToString, 1), "")))))
                    .Cells(60 + 62 * (j - 1), 87) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減額74").ToString) = 6, Mid(dt(0).Item("軽減額74").ToString, 5, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 5, Mid(dt(0).Item("軽減額74").ToString, 4, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 4, Mid(dt(0).Item("軽減額74").ToString, 3, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 3, Mid(dt(0).Item("軽減額74").ToString, 2, 1), IIf(Len(dt(0).Item("軽減額74").ToString) = 2, Left(dt(0).Item("軽減額74").ToString, 1), ""))))))
                    .Cells(60 + 62 * (j - 1), 91) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", Right(dt(0).Item("軽減額74").ToString, 1))

                End If
            Next

            ' Uses the same split for 軽減後利用者負担額74. The boxes are at 95 to 115, 4 columns
            ' apart.
            For j As Integer = 1 To 3

                If Not IsDBNull(dt(0).Item("軽減後利用者負担額74").ToString()) Then

                    .Cells(60 + 62 * (j - 1), 95) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 6, Left(dt(0).Item("軽減後利用者負担額74").ToString, 1), ""))
                    .Cells(60 + 62 * (j - 1), 99) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 6, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 5, Left(dt(0).Item("軽減後利用者負担額74").ToString, 1), "")))
                    .Cells(60 + 62 * (j - 1), 103) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 6, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 5, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 4, Left(dt(0).Item("軽減後利用者負担額74").ToString, 1), ""))))
                    .Cells(60 + 62 * (j - 1), 107) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 6, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 5, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 4, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 3, Left(dt(0).Item("軽減後利用者負担額74").ToString, 1), "")))))
                    .Cells(60 + 62 * (j - 1), 111) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 6, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 5, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 5, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 4, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 4, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 3, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 3, Mid(dt(0).Item("軽減後利用者負担額74").ToString, 2, 1), IIf(Len(dt(0).Item("軽減後利用者負担額74").ToString) = 2, Left(dt(0).Item("軽減後利用者負担額74").ToString, 1), ""))))))
                    .Cells(60 + 62 * (j - 1), 115) = IIf(dt(0).Item("軽減率").ToString = 0.0, "", Right(dt(0).Item("軽減後利用者負担額74").ToString, 1))


                End If
            Next

            ' 備考74 goes unchanged to column 119 on the same rows as the other 74 fields.
            For j As Integer = 1 To 3

                .Cells(60 + 62 * (j - 1), 119) = IIf(IsDBNull(dt(0).Item("備考74").ToString), "", dt(0).Item("備考74").ToString)
            Next

            ' Page one service lines start at sheet row 26, with one sheet row per grid row, so
            ' grid row i lands on row 26 + i. Every row the grid counts is written, including any
            ' new-row placeholder it shows, and the code sets no upper limit on how many rows are
            ' written.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' Grid cell 1 is written into column 6 as its raw value, keeping its type instead
                ' of being turned into text.
                .Cells(26 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value


                ' Grid cell 2 is split left-aligned into six boxes, columns 35 to 50, three
                ' columns apart. Left and Mid return empty text for positions past the end, while
                ' Right always repeats the last character. For "1234", the boxes read "1", "2",
                ' "3", "4", blank, "4".
                .Cells(26 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(26 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(26 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(26 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(26 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(26 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                ' Grid cell 3 is right-aligned into four boxes, columns 53 to 62. Only lengths 2,
                ' 3 and 4 are handled. Any other length, including empty, writes nothing, so those
                ' boxes keep whatever the template held. For "123", box 53 is blank and 56, 59 and
                ' 62 get "1", "2" and "3".
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 4 Then
                    .Cells(26 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(26 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(26 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(26 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(26 + i, 53) = ""
                    .Cells(26 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(26 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(26 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(26 + i, 53) = ""
                    .Cells(26 + i, 56) = ""
                    .Cells(26 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(26 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If

                ' Grid cell 4 goes into two boxes, columns 65 and 68. At length 2 both are
                ' written. At length 1 only 68 is written, and 65 keeps its previous content. A
                ' null cell blanks both.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                        .Cells(26 + i, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        .Cells(26 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                        .Cells(26 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                Else
                    .Cells(26 + i, 65) = ""
                    .Cells(26 + i, 68) = ""
                End If

                ' Grid cell 5 is right-aligned into six boxes, in columns 71 to 86. A first
                ' digit of "0" is shown blank at lengths 6 and 3. Lengths outside 2 to 6
                ' write nothing.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then
                    ' At length 6, the first digit is compared as a number with 0, so "012345"
                    ' leaves column 71 blank and puts "1" to "5" in columns 74 to 86.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                        .Cells(26 + i, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0.0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(26 + i, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(26 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(26 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(26 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                        .Cells(26 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Length 5 moves the digits one box to the right and blanks column 71. "54321"
                    ' gives blank, then "5", "4", "3", "2", "1".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                        .Cells(26 + i, 71) = ""
                        .Cells(26 + i, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(26 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(26 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(26 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(26 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Length 4 blanks the first two boxes. "1200" gives blank, blank, "1", "2",
                    ' "0", "0".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                        .Cells(26 + i, 71) = ""
                        .Cells(26 + i, 74) = ""
                        .Cells(26 + i, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(26 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(26 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(26 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                        .Cells(26 + i, 71) = ""
                        .Cells(26 + i, 74) = ""
                        .Cells(26 + i, 77) = ""
                        ' At length 3, "105" gives boxes 80 "1", 83 "0", 86 "5". The 0.0
                        ' comparison only blanks a leading "0".
                        .Cells(26 + i, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0.0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(26 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(26 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    ' Length 2 fills only the last two boxes, columns 83 and 86. A one-digit value
                    ' matches no branch and leaves all six boxes as they were.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                        .Cells(26 + i, 71) = ""
                        .Cells(26 + i, 74) = ""
                        .Cells(26 + i, 77) = ""
                        .Cells(26 + i, 80) = ""
                        .Cells(26 + i, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(26 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                Else

                    ' A null cell clears all six boxes, so no earlier content stays in this line.
                    .Cells(26 + i, 71) = ""
                    .Cells(26 + i, 74) = ""
                    .Cells(26 + i, 77) = ""
                    .Cells(26 + i, 80) = ""
                    .Cells(26 + i, 83) = ""
                    .Cells(26 + i, 86) = ""

                End If

                ' Grid cell 6 uses columns 89 and 92. Unlike cell 4 above, length 1 blanks column
                ' 89 before the digit goes into 92.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(26 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(26 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(26 + i, 89) = ""
                        .Cells(26 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                Else

                    .Cells(26 + i, 89) = ""
                    .Cells(26 + i, 92) = ""

                End If

                ' Grid cell 7 is right-aligned into five boxes, columns 95 to 107, three apart,
                ' for lengths 1 to 5. Longer values match no branch and leave the boxes unchanged.
                ' For "2500", the boxes read blank, "2", "5", "0", "0".
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(26 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(26 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(26 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(26 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(26 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(26 + i, 95) = ""
                        .Cells(26 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(26 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(26 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(26 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(26 + i, 95) = ""
                        .Cells(26 + i, 98) = ""
                        .Cells(26 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(26 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(26 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(26 + i, 95) = ""
                        .Cells(26 + i, 98) = ""
                        .Cells(26 + i, 101) = ""
                        .Cells(26 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(26 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(26 + i, 95) = ""
                        .Cells(26 + i, 98) = ""
                        .Cells(26 + i, 101) = ""
                        .Cells(26 + i, 104) = ""
                        ' A zero is blanked only at length 1: "0" leaves column 107 blank, while
                        ' "5" writes "5".
                        .Cells(26 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0.0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))

                    End If

                Else

                    .Cells(26 + i, 95) = ""
                    .Cells(26 + i, 98) = ""
                    .Cells(26 + i, 101) = ""
                    .Cells(26 + i, 104) = ""
                    .Cells(26 + i, 107) = ""

                End If

                ' Grid cell 10 goes unchanged into column 110. A null cell is written as an empty
                ' string.
                .Cells(26 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next

            ' Page two repeats the service lines from sheet row 88, 62 rows below page one. Cells
            ' 1, 2, 3, 6, 7 and 10 use the same columns as on page one. Cells 4 and 5 are not
            ' copied here, and their columns are cleared instead.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                .Cells(88 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value

                .Cells(88 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(88 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(88 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(88 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(88 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(88 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                ' Cell 3 keeps the page-one rule: only lengths 2 to 4 write anything,
                ' right-aligned into columns 53 to 62.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 4 Then
                    .Cells(88 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(88 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(88 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(88 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(88 + i, 53) = ""
                    .Cells(88 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(88 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(88 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(88 + i, 53) = ""
                    .Cells(88 + i, 56) = ""
                    .Cells(88 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(88 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If

                ' Columns 65 and 68, which hold grid cell 4 on page one, are always emptied on
                ' this page.
                .Cells(88 + i, 65) = ""
                .Cells(88 + i, 68) = ""


                ' Columns 71 to 86, which hold grid cell 5 on page one, are always emptied on this
                ' page.
                .Cells(88 + i, 71) = ""
                .Cells(88 + i, 74) = ""
                .Cells(88 + i, 77) = ""
                .Cells(88 + i, 80) = ""
                .Cells(88 + i, 83) = ""
                .Cells(88 + i, 86) = ""

                ' Cell 6 follows the page-one length rules on row 88 + i. A null cell blanks both
                ' boxes.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(88 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(88 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(88 + i, 89) = ""
                        .Cells(88 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                Else

                    .Cells(88 + i, 89) = ""
                    .Cells(88 + i, 92) = ""

                End If

                ' Cell 7 follows the page-one rules, including the blank for a single "0".
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(88 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(88 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(88 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(88 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(88 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(88 + i, 95) = ""
                        .Cells(88 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(88 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(88 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(88 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(88 + i, 95) = ""
                        .Cells(88 + i, 98) = ""
                        .Cells(88 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(88 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(88 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(88 + i, 95) = ""
                        .Cells(88 + i, 98) = ""
                        .Cells(88 + i, 101) = ""
                        .Cells(88 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(88 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(88 + i, 95) = ""
                        .Cells(88 + i, 98) = ""
                        .Cells(88 + i, 101) = ""
                        .Cells(88 + i, 104) = ""
                        .Cells(88 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0.0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If

                Else

                    .Cells(88 + i, 95) = ""
                    .Cells(88 + i, 98) = ""
                    .Cells(88 + i, 101) = ""
                    .Cells(88 + i, 104) = ""
                    .Cells(88 + i, 107) = ""

                End If

                ' Cell 10 is copied to column 110 as on page one, and a null cell gives an empty
                ' string.
                .Cells(88 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next

            ' Page three starts at sheet row 150, another 62 rows down, and fills the same columns
            ' as page two.
            For i As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                .Cells(150 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value


                .Cells(150 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                .Cells(150 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(150 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(150 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(150 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(150 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)

                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 4 Then
                    .Cells(150 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(150 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(150 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(150 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(150 + i, 53) = ""
                    .Cells(150 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(150 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(150 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(150 + i, 53) = ""
                    .Cells(150 + i, 56) = ""
                    .Cells(150 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(150 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)

                End If

                ' As on page two, grid cells 4 and 5 are not shown, and their eight boxes from 65
                ' to 86 are cleared.
                .Cells(150 + i, 65) = ""
                .Cells(150 + i, 68) = ""
                .Cells(150 + i, 71) = ""
                .Cells(150 + i, 74) = ""
                .Cells(150 + i, 77) = ""
                .Cells(150 + i, 80) = ""
                .Cells(150 + i, 83) = ""
                .Cells(150 + i, 86) = ""

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        .Cells(150 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(150 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        .Cells(150 + i, 89) = ""
                        .Cells(150 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If

                Else

                    .Cells(150 + i, 89) = ""
                    .Cells(150 + i, 92) = ""

                End If

                ' Cell 7 uses the same five boxes and length branches as on the other two pages.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        .Cells(150 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(150 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(150 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(150 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(150 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        .Cells(150 + i, 95) = ""
                        .Cells(150 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(150 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(150 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(150 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(150 + i, 95) = ""
                        .Cells(150 + i, 98) = ""
                        .Cells(150 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(150 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(150 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(150 + i, 95) = ""
                        .Cells(150 + i, 98) = ""
                        .Cells(150 + i, 101) = ""
                        .Cells(150 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(150 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(150 + i, 95) = ""
                        .Cells(150 + i, 98) = ""
                        .Cells(150 + i, 101) = ""
                        .Cells(150 + i, 104) = ""
                        .Cells(150 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0.0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))

                    End If

                Else

                    .Cells(150 + i, 95) = ""
                    .Cells(150 + i, 98) = ""
                    .Cells(150 + i, 101) = ""
                    .Cells(150 + i, 104) = ""
                    .Cells(150 + i, 107) = ""

                End If

                ' Cell 10 ends each page-three line in column 110.
                .Cells(150 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)

            Next

            ' Each page gets 3 in column 119 and its own number in column 132: 1 on row 64, 2 on
            ' row 126 and 3 on row 192. The 3 for page two is written on row 128.
            .Cells(64, 119) = 3
            .Cells(64, 132) = 1
            .Cells(128, 119) = 3
            .Cells(126, 132) = 2
            .Cells(192, 119) = 3
            .Cells(192, 132) = 3


        End With

        ' Alerts are turned off before saving so that SaveAs replaces the existing file without
        ' asking.
        xlApp.DisplayAlerts = False

        ' Version is Excel's version text, compared here as a number. 12 is the Excel release that
        ' introduced the .xlsx format. On an earlier release nothing is saved, and the filled
        ' workbook is lost when Excel quits.
        If xlApp.Version >= 12 Then
            ' The workbook keeps its file name in the Documents folder. A second run for the same
            ' person and month overwrites it.
            Dim myFileName As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

            'ブックを保存する。
            xlApp.ActiveWorkbook.SaveAs(myFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close is passed True for SaveChanges. Since the workbook was just saved, this closes
            ' it without new changes. The cursor line just above returns the form's cursor to
            ' normal only on this path.
            xlApp.ActiveWorkbook.Close(True)

        End If

        Finally
        ' Alerts stay off so that Quit, also after an error, discards an unsaved workbook without a prompt.
        xlApp.DisplayAlerts = False
        ' Excelのクリーンアップ
        MRComObject(Of Microsoft.Office.Interop.Excel.Worksheet)(xlSheet1, False)
        ' After the worksheet, the sheet collection, the workbook and the workbook collection are
        ' passed to MRComObject, from inner object to outer, all before Quit.
        MRComObject(Of Microsoft.Office.Interop.Excel.Sheets)(xlsheets, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Workbook)(xlbook, False)
        MRComObject(Of Microsoft.Office.Interop.Excel.Workbooks)(xlBooks, False)

        ' Quit runs only after every child reference has gone through MRComObject. The application
        ' reference itself is handed over last, on the next line.
        xlApp.Quit()
        MRComObject(Of Microsoft.Office.Interop.Excel.Application)(xlApp, False)
        End Try

    End Sub

End Module
