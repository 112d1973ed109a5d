' Fills a three-page sheet from a service grid and stored totals, writing into an existing Excel
' workbook and saving it back under the same name. The steps run in a fixed order. A private Excel
' instance opens the workbook, the 様式第十 rows for the month and 整理番号 are read into a DataTable, and
' three write blocks walk DataGridView2 on the 提供サービス_実績フォロー form. The page counters are then
' written, the book is saved and the COM objects are handed to MRComObject. The three blocks
' overlap by 58 rows, so each later block overwrites rows an earlier one wrote, and the order of
' the blocks decides what ends up on the second and third pages. Every input comes from that
' form's controls, and the method also sets the form's progress bar and cursor.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第十複数公費3作成


    ''' <summary>
    ''' Fills the first sheet of the person's workbook for the chosen month with the grid's service
    ''' rows on three 58-row pages, adds the totals from 様式第十 and page counters, then saves a copy
    ''' to Documents. Grid cells 1 to 8 feed fixed columns, one character per box, with boxes three
    ''' columns apart.
    ''' </summary>
    Public Sub 様式第十4()

        '総数計算

        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        ' A new Excel instance is started for every call. Nothing else is open in it, which
        ' ActiveWorkbook below depends on.
        Dim Excel As New Excel.Application
        ' Each COM object in the chain (application, Workbooks, Workbook, Sheets, Worksheet) is
        ' kept in its own variable instead of being reached through dotted calls. This lets every
        ' one of them be passed to MRComObject one by one at the end of the method.
        Dim Book As Excel.Workbook
        Dim xlBooks As Excel.Workbooks
        Dim appPath As String
        Dim Sheet As Excel.Worksheet
        Dim SheetList As Excel.Sheets

        ' r, z and cd each run from 1 to 2 and only choose the 0 or 58 row offset inside their
        ' block. m and ct, like ba, are zero-based DataGridView2 row indexes added to their
        ' block's first row, 81 for m and 139 for ct.
        Dim r, m, z, cd, ct As Integer

        Dim ba As Integer

        xlBooks = Excel.Workbooks
        ' The workbook must already exist at this path, named after the same person and month.
        ' Open throws if it is absent.
        appPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第十複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"
        ' The third argument of Workbooks.Open is ReadOnly, and False opens the book for writing,
        ' which the later SaveAs needs. Environment.SpecialFolder.Personal and MyDocuments are the
        ' same enum value, so the save path built later names this same file, and the result
        ' replaces the workbook that was opened. Any cell the blocks below do not write keeps its
        ' earlier content, which is why many branches write empty strings on purpose.
        Book = xlBooks.Open(appPath, , False)
        ' Item(1) below takes the first sheet by position, so the sheet order in the workbook
        ' decides which sheet gets filled. Moving another sheet to the front would send every
        ' write to that sheet.
        SheetList = Book.Worksheets
        '開く文書
        Sheet = SheetList.Item(1)
        '入力対象のシート

        Excel.Visible = False
        Excel.Visible = False

        ' The Jet 4.0 OLE DB provider is 32-bit only, so this process has to run as x86 for the
        ' connection to open.
        cn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        'データベース開く
        cn.Open()

        ' OLE DB binds "?" placeholders by position, not by name, so the two AddWithValue calls
        ' must stay in the same order as 実施年月 and 整理番号 in the WHERE clause.
        da = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =?", cn)
        ' The month is bound as the combo box text exactly as shown, while 整理番号 goes through Val,
        ' which returns a Double. Both are read from the form at call time, so the form must still
        ' show the same person and month whose workbook was opened above.
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and stops at the first other character, so "12a" binds as 12
        ' and non-numeric text binds as 0 rather than failing.
        da.SelectCommand.Parameters.AddWithValue("?", Val(提供サービス_実績フォロー.txt整理番号.Text))

        ' A new DataTable is created on each call, so rows from an earlier call cannot mix with
        ' this month's totals.
        dt = New DataTable
        ' Fill adds one DataRow to dt for each matching record. The connection was opened
        ' explicitly before Fill, so Fill leaves it open, and the Close below is what releases it.
        da.Fill(dt)
        ' The connection can be closed before any sheet writing because dt keeps its rows after
        ' the connection is gone. The totals block further down reads dt(0) without needing the
        ' database again.
        cn.Close()
        '他の用紙
        With Sheet

            ' The same loop variable drives both the grid row and the sheet row. Detail rows start
            ' at 23 and the totals sit at row 31, so rows 23 to 30 hold eight grid rows per page.
            For ba = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' r changes nothing but the row offset 58 * (r - 1), which is 0 for r = 1 and 58
                ' for r = 2. Every column rule below is therefore applied twice to the same grid
                ' row, once on each page of the pair.
                For r = 1 To 2

                    ' Each grid row goes to row 23 + ba on the first page and 58 rows lower on the
                    ' next. ba = 2 writes row 25 when r = 1 and row 83 when r = 2.
                    .Cells(23 + ba + (58 * (r - 1)), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(1).Value

                    ' Cell 2 is split into six single characters for columns 35 to 50. "123456"
                    ' puts 1 in 35 and 6 in 50.
                    .Cells(23 + ba + (58 * (r - 1)), 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(2).Value, 1)

                    ' Mid returns an empty string when the start position lies past the end of the
                    ' text. A short cell 2 value therefore empties the boxes it does not reach
                    ' instead of raising an error.
                    .Cells(23 + ba + (58 * (r - 1)), 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(2).Value, 2, 1)

                    .Cells(23 + ba + (58 * (r - 1)), 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(2).Value, 3, 1)

                    .Cells(23 + ba + (58 * (r - 1)), 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(2).Value, 4, 1)

                    .Cells(23 + ba + (58 * (r - 1)), 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(2).Value, 5, 1)

                    .Cells(23 + ba + (58 * (r - 1)), 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(2).Value, 1)


                    ' Cell 3 is right-aligned into four boxes, columns 53 to 62, by its length.
                    ' Lengths other than 4, 3 or 2 write nothing, so those boxes keep whatever the
                    ' sheet already held.
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value) = 4 Then

                        ' A four-character value fills all four boxes, so nothing needs emptying
                        ' first. "1234" puts 1, 2, 3 and 4 into 53, 56, 59 and 62.
                        .Cells(23 + ba + (58 * (r - 1)), 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 1)

                        .Cells(23 + ba + (58 * (r - 1)), 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 2, 1)

                        .Cells(23 + ba + (58 * (r - 1)), 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 3, 1)

                        .Cells(23 + ba + (58 * (r - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 1)

                    End If


                    ' For "123", 53 is emptied and 56, 59 and 62 get 1, 2 and 3.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value)) = 3 Then

                        ' Emptying 53 matters because the workbook is reopened with its old
                        ' contents and every row is written more than once. Without it, a digit
                        ' left by an earlier, longer value would stay in front of the new one.
                        .Cells(23 + ba + (58 * (r - 1)), 53) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 1)

                        .Cells(23 + ba + (58 * (r - 1)), 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 2, 1)

                        .Cells(23 + ba + (58 * (r - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 1)


                    End If

                    ' For "45", 53 and 56 are emptied, 59 gets 4 and 62 gets 5.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value)) = 2 Then
                        .Cells(23 + ba + (58 * (r - 1)), 53) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 56) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 1)

                        .Cells(23 + ba + (58 * (r - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(3).Value, 1)


                    End If


                    ' Cell 4 fills two boxes, columns 65 and 68. A one-character value goes to 68
                    ' only. DBNull empties both.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(4).Value) Then

                        ' The length is measured after CStr, so a numeric cell is judged by its
                        ' text form. A value of 12 becomes "12" and puts 1 in 65 and 2 in 68.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(4).Value)) = 2 Then

                            ' Cell 4 takes the 58-row offset, so each pass of r lands on its own
                            ' page.
                            .Cells(23 + ba + (58 * (r - 1)), 65) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(4).Value, 1)

                            .Cells(23 + ba + (58 * (r - 1)), 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(4).Value, 1)

                        End If

                        ' This branch writes only 68 and does not clear 65. A digit left in 65 by
                        ' an earlier run or pass stays beside the new value, unlike the matching
                        ' case for cell 6, which empties 89.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(4).Value)) = 1 Then

                            .Cells(23 + ba + (58 * (r - 1)), 68) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(4).Value, 1)

                        End If
                    Else
                        ' The DBNull test runs before any CStr or Len on cell 4, so an empty
                        ' database value never reaches the length checks and both boxes are
                        ' cleared.
                        .Cells(23 + ba + (58 * (r - 1)), 65) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 68) = ""

                    End If

                    ' Cell 5 also takes the offset. Columns 71 to 86 hold it on each page.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value) Then
                        ' Cell 5 is placed by its text length, with one branch for each length
                        ' from 6 down to 2. At most one branch can match, because each compares
                        ' the same length with a different number.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value)) = 6 Then

                            ' In the six-character case a leading 0 is shown as an empty box.
                            .Cells(23 + ba + (58 * (r - 1)), 71) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1))

                            ' For "012345", the leading 0 leaves 71 empty and 74 to 86 get 1, 2,
                            ' 3, 4 and 5. For "123456", every box is filled.
                            .Cells(23 + ba + (58 * (r - 1)), 74) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 2, 1)

                            .Cells(23 + ba + (58 * (r - 1)), 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 3, 1)

                            .Cells(23 + ba + (58 * (r - 1)), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 4, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 5, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1)


                        End If

                        ' Shorter values of cell 5 are right-aligned, with the unused left boxes
                        ' emptied. "1234" leaves 71 and 74 empty and puts 1 to 4 in 77 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value)) = 5 Then

                            ' For "12345", 71 is emptied and 74 to 86 take 1 to 5. Only the six-
                            ' and three-character branches turn a leading 0 into an empty box, so
                            ' here a leading 0 is written as a digit.
                            .Cells(23 + ba + (58 * (r - 1)), 71) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 74) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 77) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 2, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 3, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 4, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1)


                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value)) = 4 Then

                            .Cells(23 + ba + (58 * (r - 1)), 71) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 74) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 77) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 80) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 2, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 3, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value)) = 3 Then

                            ' For "250", 71 to 77 are emptied, 80 gets 2, 83 gets 5 and 86 gets 0.
                            ' For "050", 80 is also left empty because of the zero test below.
                            .Cells(23 + ba + (58 * (r - 1)), 71) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 74) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 77) = ""
                            ' In the three-character case a leading 0 is shown as an empty box.
                            .Cells(23 + ba + (58 * (r - 1)), 80) = IIf(Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1) = 0, "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1))

                            .Cells(23 + ba + (58 * (r - 1)), 83) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 2, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1)


                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value)) = 2 Then

                            ' For "45", 71 to 80 are emptied, 83 gets 4 and 86 gets 5. A
                            ' non-DBNull value of one character, or of more than six, matches no
                            ' branch, so columns 71 to 86 keep what the sheet held.
                            .Cells(23 + ba + (58 * (r - 1)), 71) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 74) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 77) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 80) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 83) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1)

                            .Cells(23 + ba + (58 * (r - 1)), 86) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(5).Value, 1)


                        End If

                    Else

                        ' A DBNull cell 5 clears all six boxes, so old digits from the reopened
                        ' workbook do not survive on this row.
                        .Cells(23 + ba + (58 * (r - 1)), 71) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 74) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 77) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 80) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 83) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 86) = ""

                    End If

                    ' Cell 6 fills columns 89 and 92. A one-character value leaves 89 empty.
                    ' DBNull empties both.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(6).Value) Then
                        ' A two-character value such as "34" puts 3 in 89 and 4 in 92.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(6).Value)) = 2 Then

                            .Cells(23 + ba + (58 * (r - 1)), 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(6).Value, 1)

                            .Cells(23 + ba + (58 * (r - 1)), 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(6).Value, 1)

                        End If
                        ' A value longer than two characters matches neither this branch nor the
                        ' one above, so 89 and 92 keep their earlier content.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(6).Value)) = 1 Then

                            .Cells(23 + ba + (58 * (r - 1)), 89) = ""

                            .Cells(23 + ba + (58 * (r - 1)), 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(6).Value, 1)

                        End If
                    Else
                        .Cells(23 + ba + (58 * (r - 1)), 89) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 92) = ""

                    End If

                    ' The DBNull test guards CStr and Len for cell 7, in the same way as for cells
                    ' 4 to 6. Only non-null values reach the length branches.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value) Then
                        ' Cell 7 is right-aligned into five boxes, columns 95 to 107. "1234"
                        ' leaves 95 empty and puts 1 to 4 in 98 to 107.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value)) = 5 Then

                            ' For "12345", 95 to 107 get 1, 2, 3, 4 and 5. A leading 0 is written
                            ' as a digit here, because the only zero test for cell 7 is in the
                            ' single-character branch.
                            .Cells(23 + ba + (58 * (r - 1)), 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1)

                            .Cells(23 + ba + (58 * (r - 1)), 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 2, 1)

                            .Cells(23 + ba + (58 * (r - 1)), 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 3, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 4, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value)) = 4 Then

                            .Cells(23 + ba + (58 * (r - 1)), 95) = ""

                            .Cells(23 + ba + (58 * (r - 1)), 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1)

                            .Cells(23 + ba + (58 * (r - 1)), 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 2, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 3, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1)

                        End If
                        ' For "345", 95 and 98 are emptied and 101, 104 and 107 get 3, 4 and 5.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value)) = 3 Then

                            .Cells(23 + ba + (58 * (r - 1)), 95) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 98) = ""

                            .Cells(23 + ba + (58 * (r - 1)), 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 2, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1)

                        End If

                        ' For "45", 95 to 101 are emptied, 104 gets 4 and 107 gets 5.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value)) = 2 Then

                            .Cells(23 + ba + (58 * (r - 1)), 95) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 98) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 101) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1)
                            .Cells(23 + ba + (58 * (r - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1)


                        End If

                        ' The four boxes in front are cleared before the single character goes
                        ' into 107, so "7" leaves only 7 in the last box.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value)) = 1 Then
                            .Cells(23 + ba + (58 * (r - 1)), 95) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 98) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 101) = ""
                            .Cells(23 + ba + (58 * (r - 1)), 104) = ""

                            ' A single-digit 0 leaves all five boxes empty.
                            .Cells(23 + ba + (58 * (r - 1)), 107) = IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(7).Value, 1))

                        End If

                    Else
                        ' DBNull clears all five boxes. A non-DBNull value longer than five
                        ' characters matches none of the branches above and leaves 95 to 107 as
                        ' they were.
                        .Cells(23 + ba + (58 * (r - 1)), 95) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 98) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 101) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 104) = ""
                        .Cells(23 + ba + (58 * (r - 1)), 107) = ""

                    End If
                    ' A DBNull in cell 10 writes an empty string, so column 110 is always
                    ' overwritten.
                    .Cells(23 + ba + (58 * (r - 1)), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(ba).Cells(10).Value)

                Next


            Next
            ' This loop starts at row 81, the same rows the r = 2 pass above wrote. It writes them
            ' again from the same grid values, then continues 58 rows lower at row 139.
            For m = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                ' This loop runs after the first one, so its writes replace what the r = 2 pass
                ' put on rows 81 onward. In particular, the blanks in columns 65 to 86 below win
                ' over cells 4 and 5. Moving this block ahead of the first would leave those
                ' values on the second page.
                For z = 1 To 2

                    ' The column rules in this block repeat those of the first block for cells 1,
                    ' 2, 3, 6, 7 and 10. A change to how any cell is split has to be made in all
                    ' three blocks, or the pages will differ.
                    .Cells(81 + m + (58 * (z - 1)), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(1).Value

                    .Cells(81 + m + (58 * (z - 1)), 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 1)

                    .Cells(81 + m + (58 * (z - 1)), 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 2, 1)

                    .Cells(81 + m + (58 * (z - 1)), 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 3, 1)

                    .Cells(81 + m + (58 * (z - 1)), 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 4, 1)

                    .Cells(81 + m + (58 * (z - 1)), 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 5, 1)

                    .Cells(81 + m + (58 * (z - 1)), 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(2).Value, 1)


                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value) = 4 Then

                        .Cells(81 + m + (58 * (z - 1)), 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)

                        .Cells(81 + m + (58 * (z - 1)), 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 2, 1)

                        .Cells(81 + m + (58 * (z - 1)), 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 3, 1)

                        .Cells(81 + m + (58 * (z - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)

                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value)) = 3 Then

                        .Cells(81 + m + (58 * (z - 1)), 53) = ""
                        .Cells(81 + m + (58 * (z - 1)), 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)

                        .Cells(81 + m + (58 * (z - 1)), 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 2, 1)

                        .Cells(81 + m + (58 * (z - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)


                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value)) = 2 Then

                        .Cells(81 + m + (58 * (z - 1)), 53) = ""
                        .Cells(81 + m + (58 * (z - 1)), 56) = ""
                        .Cells(81 + m + (58 * (z - 1)), 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)

                        .Cells(81 + m + (58 * (z - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(3).Value, 1)


                    End If

                    ' On the second page, columns 65 to 86 are emptied instead of taking cells 4
                    ' and 5. These writes use row 81 + m only, so they repeat for both values of
                    ' z.
                    .Cells(81 + m, 65) = ""
                    ' Row 139 + m, which the z = 2 pass writes, gets no blanks in columns 65 to 86
                    ' from this block. The third block empties those columns on that row later.
                    .Cells(81 + m, 68) = ""
                    .Cells(81 + m, 71) = ""
                    .Cells(81 + m, 74) = ""
                    .Cells(81 + m, 77) = ""
                    .Cells(81 + m, 80) = ""
                    .Cells(81 + m, 83) = ""
                    .Cells(81 + m, 86) = ""


                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value)) = 2 Then

                            .Cells(81 + m + (58 * (z - 1)), 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value, 1)

                            .Cells(81 + m + (58 * (z - 1)), 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value, 1)

                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value)) = 1 Then

                            .Cells(81 + m + (58 * (z - 1)), 89) = ""
                            .Cells(81 + m + (58 * (z - 1)), 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(6).Value, 1)

                        End If
                    Else
                        .Cells(81 + m + (58 * (z - 1)), 89) = ""
                        .Cells(81 + m + (58 * (z - 1)), 92) = ""

                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value)) = 5 Then

                            .Cells(81 + m + (58 * (z - 1)), 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)

                            .Cells(81 + m + (58 * (z - 1)), 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 2, 1)

                            .Cells(81 + m + (58 * (z - 1)), 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 3, 1)
                            .Cells(81 + m + (58 * (z - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 4, 1)
                            .Cells(81 + m + (58 * (z - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value)) = 4 Then

                            .Cells(81 + m + (58 * (z - 1)), 95) = ""

                            .Cells(81 + m + (58 * (z - 1)), 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)

                            .Cells(81 + m + (58 * (z - 1)), 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 2, 1)
                            .Cells(81 + m + (58 * (z - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 3, 1)
                            .Cells(81 + m + (58 * (z - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)

                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value)) = 3 Then

                            .Cells(81 + m + (58 * (z - 1)), 95) = ""
                            .Cells(81 + m + (58 * (z - 1)), 98) = ""

                            .Cells(81 + m + (58 * (z - 1)), 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)
                            .Cells(81 + m + (58 * (z - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 2, 1)
                            .Cells(81 + m + (58 * (z - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value)) = 2 Then

                            .Cells(81 + m + (58 * (z - 1)), 95) = ""
                            .Cells(81 + m + (58 * (z - 1)), 98) = ""
                            .Cells(81 + m + (58 * (z - 1)), 101) = ""
                            .Cells(81 + m + (58 * (z - 1)), 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)
                            .Cells(81 + m + (58 * (z - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value)) = 1 Then
                            .Cells(81 + m + (58 * (z - 1)), 95) = ""
                            .Cells(81 + m + (58 * (z - 1)), 98) = ""
                            .Cells(81 + m + (58 * (z - 1)), 101) = ""
                            .Cells(81 + m + (58 * (z - 1)), 104) = ""

                            .Cells(81 + m + (58 * (z - 1)), 107) = IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(7).Value, 1))

                        End If

                    Else
                        .Cells(81 + m + (58 * (z - 1)), 95) = ""
                        .Cells(81 + m + (58 * (z - 1)), 98) = ""
                        .Cells(81 + m + (58 * (z - 1)), 101) = ""
                        .Cells(81 + m + (58 * (z - 1)), 104) = ""
                        .Cells(81 + m + (58 * (z - 1)), 107) = ""

                    End If
                    .Cells(81 + m + (58 * (z - 1)), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(m).Cells(10).Value)
                Next

            Next
            ' Third block: rows 139 + ct, and 58 lower at 197 + ct. Columns 65 to 86 are emptied
            ' here as well.
            For ct = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                ' As in the first two blocks, cd only adds 0 or 58, so this block writes rows 139
                ' + ct and 197 + ct. The z = 2 pass of the second block already wrote row 139 +
                ' ct, and these writes replace it.
                For cd = 1 To 2

                    ' Cell 1 goes to column 6 unchanged and without a DBNull check, as in the
                    ' other two blocks.
                    .Cells(139 + ct + (58 * (cd - 1)), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(1).Value

                    .Cells(139 + ct + (58 * (cd - 1)), 35) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(2).Value, 1)

                    .Cells(139 + ct + (58 * (cd - 1)), 38) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(2).Value, 2, 1)

                    .Cells(139 + ct + (58 * (cd - 1)), 41) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(2).Value, 3, 1)

                    .Cells(139 + ct + (58 * (cd - 1)), 44) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(2).Value, 4, 1)

                    .Cells(139 + ct + (58 * (cd - 1)), 47) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(2).Value, 5, 1)

                    .Cells(139 + ct + (58 * (cd - 1)), 50) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(2).Value, 1)


                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value) = 4 Then

                        .Cells(139 + ct + (58 * (cd - 1)), 53) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 1)

                        .Cells(139 + ct + (58 * (cd - 1)), 56) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 2, 1)

                        .Cells(139 + ct + (58 * (cd - 1)), 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 3, 1)

                        .Cells(139 + ct + (58 * (cd - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 1)

                    End If


                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value)) = 3 Then

                        .Cells(139 + ct + (58 * (cd - 1)), 53) = ""
                        .Cells(139 + ct + (58 * (cd - 1)), 56) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 1)

                        .Cells(139 + ct + (58 * (cd - 1)), 59) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 2, 1)

                        .Cells(139 + ct + (58 * (cd - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 1)


                    End If

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value)) = 2 Then

                        .Cells(139 + ct + (58 * (cd - 1)), 53) = ""
                        .Cells(139 + ct + (58 * (cd - 1)), 56) = ""
                        .Cells(139 + ct + (58 * (cd - 1)), 59) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 1)

                        .Cells(139 + ct + (58 * (cd - 1)), 62) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(3).Value, 1)


                    End If


                    ' Only row 139 + ct is emptied, not the row 58 lower.
                    .Cells(139 + ct, 65) = ""
                    .Cells(139 + ct, 68) = ""
                    .Cells(139 + ct, 71) = ""
                    .Cells(139 + ct, 74) = ""
                    .Cells(139 + ct, 77) = ""
                    .Cells(139 + ct, 80) = ""
                    .Cells(139 + ct, 83) = ""
                    .Cells(139 + ct, 86) = ""


                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(6).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(6).Value)) = 2 Then

                            .Cells(139 + ct + (58 * (cd - 1)), 89) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(6).Value, 1)

                            .Cells(139 + ct + (58 * (cd - 1)), 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(6).Value, 1)

                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(6).Value)) = 1 Then

                            .Cells(139 + ct + (58 * (cd - 1)), 89) = ""
                            .Cells(139 + ct + (58 * (cd - 1)), 92) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(6).Value, 1)

                        End If
                    Else
                        .Cells(139 + ct + (58 * (cd - 1)), 89) = ""
                        .Cells(139 + ct + (58 * (cd - 1)), 92) = ""

                    End If

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value)) = 5 Then

                            .Cells(139 + ct + (58 * (cd - 1)), 95) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1)

                            .Cells(139 + ct + (58 * (cd - 1)), 98) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 2, 1)

                            .Cells(139 + ct + (58 * (cd - 1)), 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 3, 1)
                            .Cells(139 + ct + (58 * (cd - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 4, 1)
                            .Cells(139 + ct + (58 * (cd - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value)) = 4 Then

                            .Cells(139 + ct + (58 * (cd - 1)), 95) = ""

                            .Cells(139 + ct + (58 * (cd - 1)), 98) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1)

                            .Cells(139 + ct + (58 * (cd - 1)), 101) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 2, 1)
                            .Cells(139 + ct + (58 * (cd - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 3, 1)
                            .Cells(139 + ct + (58 * (cd - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1)

                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value)) = 3 Then

                            .Cells(139 + ct + (58 * (cd - 1)), 95) = ""
                            .Cells(139 + ct + (58 * (cd - 1)), 98) = ""

                            .Cells(139 + ct + (58 * (cd - 1)), 101) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1)
                            .Cells(139 + ct + (58 * (cd - 1)), 104) = Microsoft.VisualBasic.Mid(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 2, 1)
                            .Cells(139 + ct + (58 * (cd - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1)

                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value)) = 2 Then

                            .Cells(139 + ct + (58 * (cd - 1)), 95) = ""
                            .Cells(139 + ct + (58 * (cd - 1)), 98) = ""
                            .Cells(139 + ct + (58 * (cd - 1)), 101) = ""
                            .Cells(139 + ct + (58 * (cd - 1)), 104) = Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1)
                            .Cells(139 + ct + (58 * (cd - 1)), 107) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1)


                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value)) = 1 Then
                            .Cells(139 + ct + (58 * (cd - 1)), 95) = ""
                            .Cells(139 + ct + (58 * (cd - 1)), 98) = ""
                            .Cells(139 + ct + (58 * (cd - 1)), 101) = ""
                            .Cells(139 + ct + (58 * (cd - 1)), 104) = ""

                            .Cells(139 + ct + (58 * (cd - 1)), 107) = IIf(Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1) = 0, "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(7).Value, 1))

                        End If

                    Else
                        .Cells(139 + ct + (58 * (cd - 1)), 95) = ""
                        .Cells(139 + ct + (58 * (cd - 1)), 98) = ""
                        .Cells(139 + ct + (58 * (cd - 1)), 101) = ""
                        .Cells(139 + ct + (58 * (cd - 1)), 104) = ""
                        .Cells(139 + ct + (58 * (cd - 1)), 107) = ""

                    End If
                    ' Column 110 is the last per-row write. After it the cd loop ends, and the
                    ' totals row is written before the next grid row is taken.
                    .Cells(139 + ct + (58 * (cd - 1)), 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(10).Value) = True, "", 提供サービス_実績フォロー.DataGridView2.Rows(ct).Cells(10).Value)
                Next

                ' Row 147 is the totals row of the third page, whose lines this block writes from
                ' row 139. dt needs at least one matching row, because only its first row is read.
                ' サービス単位数合計 is right-aligned into six boxes, columns 71 to 86.
                ' For "12345", 71 stays empty, then 74 to 86 get 1, 2, 3, 4 and 5.
                .Cells(147, 71) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Microsoft.VisualBasic.Left(dt(0)("サービス単位数合計").ToString, 1), "")
                ' These totals sit inside the ct loop, after the cd loop, so they are written once
                ' per grid row with the same values each time. When the grid has no rows, the loop
                ' body never runs, row 147 is left untouched and dt is never read.
                .Cells(147, 74) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("サービス単位数合計").ToString, 1), ""))
                ' Each box tests the lengths from 6 downward, so a digit moves one box to the
                ' right for every character fewer. For "1234", 71 and 74 stay empty and 77 gets 1.
                .Cells(147, 77) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("サービス単位数合計").ToString, 1), "")))
                ' Box 80 takes the fourth character of a six-character total, the third of five,
                ' the second of four or the first of three. For "345" it gets 3.
                .Cells(147, 80) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("サービス単位数合計").ToString, 1), ""))))
                ' Box 83 gets the second-to-last character for any length from 2 to 6. For "12345"
                ' that is 4, and for "45" it is 4 as well.
                .Cells(147, 83) = IIf(Len(dt(0)("サービス単位数合計").ToString) = 6, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 5, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0)("サービス単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("サービス単位数合計").ToString, 1), "")))))
                ' Right writes the last character whatever the length, so a one-character total
                ' such as "7" fills only 86. A DBNull total gives an empty string from ToString,
                ' which leaves all six boxes empty.
                .Cells(147, 86) = Microsoft.VisualBasic.Right(dt(0)("サービス単位数合計").ToString, 1)


                ' 公費対象単位数合計 is right-aligned into five boxes, columns 95 to 107. For "345", 95 and
                ' 98 stay empty, then 101, 104 and 107 get 3, 4 and 5.
                .Cells(147, 95) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Left(dt(0)("公費対象単位数合計").ToString, 1), "")
                ' Box 98 takes the second of five characters or the first of four. For "1234" it
                ' gets 1, and 101, 104 and 107 then get 2, 3 and 4.
                .Cells(147, 98) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Microsoft.VisualBasic.Left(dt(0)("公費対象単位数合計").ToString, 1), ""))
                ' Box 101 gets the middle character of a five-character total, the second of four
                ' or the first of three. For "345" that is 3.
                .Cells(147, 101) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Microsoft.VisualBasic.Left(dt(0)("公費対象単位数合計").ToString, 1), "")))
                ' Box 104 gets the second-to-last character for lengths 2 to 5. For "45", 95 to
                ' 101 stay empty, 104 gets 4 and 107 gets 5.
                .Cells(147, 104) = IIf(Len(dt(0)("公費対象単位数合計").ToString) = 5, Microsoft.VisualBasic.Mid(dt(0)("公費対象単位数合計").ToString, 4, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 4, Microsoft.VisualBasic.Mid(dt(0)("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 3, Microsoft.VisualBasic.Mid(dt(0)("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0)("公費対象単位数合計").ToString) = 2, Microsoft.VisualBasic.Left(dt(0)("公費対象単位数合計").ToString, 1), ""))))
                ' The last box is left empty when the total equals 0. With the shorter-length
                ' branches above, a total of "0" leaves all five boxes empty.
                .Cells(147, 107) = IIf(dt(0)("公費対象単位数合計").ToString = 0, "", Microsoft.VisualBasic.Right(dt(0)("公費対象単位数合計").ToString, 1))
            Next

            ' Rows 58, 116 and 174 are the last rows of the three 58-row pages. Column 115 gets 3
            ' on each, and column 130 counts 1, 2, 3.
            .Cells(58, 115) = 3
            ' These counters are written once, after all three blocks and outside the grid loops,
            ' so they are set even when the grid has no rows.
            .Cells(58, 130) = 1
            .Cells(116, 115) = 3
            .Cells(116, 130) = 2
            .Cells(174, 115) = 3
            .Cells(174, 130) = 3
            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 100

        End With

        ' With alerts off, SaveAs overwrites an existing file of the same name in Documents
        ' without asking. Alerts are turned back on only after saving and closing.
        Excel.DisplayAlerts = False
        ' Excel.Version is a string such as "12.0". With late binding it is compared as a number,
        ' so 12 and above pass. Version 12 is the first Excel that writes .xlsx by default. Below
        ' it, nothing is saved or closed here.
        If Excel.Version >= 12 Then

            ' The file keeps its name and goes back to the user's Documents folder.
            appPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第十複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

            ' This Excel instance was created above and opened only Book, so ActiveWorkbook is
            ' that book.
            Excel.ActiveWorkbook.SaveAs(appPath)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs the book's path is the Documents copy, so Close(True) saves to that
            ' copy.
            Excel.ActiveWorkbook.Close(True)

        End If
        ' DisplayAlerts is restored whether or not the save branch ran. When Excel.Version is
        ' below 12, the book is still open and unsaved here, and the form's cursor is not reset.
        Excel.DisplayAlerts = True
        ' Each COM reference taken above is handed to MRComObject from the sheet outward. Quit
        ' runs before the application object itself is passed last.
        MRComObject(Sheet, False)
        MRComObject(SheetList, False)
        MRComObject(Book, False)
        MRComObject(xlBooks, False)
        Excel.Quit()

        MRComObject(Excel, False)


    End Sub

End Module
