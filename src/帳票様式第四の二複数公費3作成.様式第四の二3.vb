' Fills an existing Excel workbook from one database record and saves it back under the same name.
' 様式第四の二3 opens the workbook in the user's Documents folder, named from the 氏名 and cbo実施年月 text on
' the 提供サービス_実績フォロー form. It then reads the matching 様式第四 row through Jet OLE DB and writes each
' number digit by digit into a fixed group of cells, right-aligned. Three loops write the same
' values into three blocks of the first worksheet, each block 64 rows below the previous one. The
' workbook is saved only when Excel reports version 12 or later. The Finally block closes the
' connection and hands the Excel objects to MRComObject before quitting Excel.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Partial Module 帳票様式第四の二複数公費3作成
    ''' <summary>
    ''' Preconditions: the workbook named from the form's 氏名 and cbo実施年月 text must already exist,
    ''' and the query must return at least one row. Every write reads dt(0), and any further rows
    ''' are ignored. Each numeric field uses one pattern: the value's text is split so its last
    ''' character lands in the rightmost cell of a fixed group, and shorter numbers leave the
    ''' leading cells blank.
    ''' </summary>
    Public Sub 様式第四の二3()

        ' Each level of the Excel object model gets its own variable (application, workbook
        ' collection, workbook, sheet collection, sheet), so the Finally block can pass each one
        ' to MRComObject separately.
        Dim excelApp As Excel.Application
        Dim excelBooks As Excel.Workbooks
        Dim excelBook As Excel.Workbook
        Dim excelSheets As Excel.Sheets
        Dim excelSheet As Excel.Worksheet

        ' Full path of the workbook to fill, built once and passed to Open.
        Dim xlBook As String

        ' Each of the three loops has its own counter. Each counter runs 1 to 3 and only chooses
        ' which 64-row block is written.
        Dim i As Integer
        Dim k As Integer
        Dim j As Integer

        ' Built from MyDocuments, which .NET maps to the same folder as Personal, so it names the
        ' same file that was opened.
        Dim saveName As String

        ' Declared without a value, so cn is Nothing until the connection is created; the Finally
        ' block checks for that before closing.
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable


        ' Excel is started before the Try, so every failure inside the Try still reaches the
        ' Finally block that quits this instance.
        excelApp = New Excel.Application
        Try


        excelBooks = excelApp.Workbooks
        ' File name is a fixed prefix followed by the form's name and month, e.g. name A and month
        ' B give …(A_B).xlsx. The save step near the end rebuilds the same name, so the two must
        ' stay in step.
        xlBook = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第四の二複数公費1）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly, set to False so the workbook can be saved. If the file
        ' is absent, Open throws and control goes straight to Finally.
        excelBook = excelBooks.Open(xlBook, , False)
        excelSheets = excelBook.Worksheets
        ' Only the first worksheet is filled; all three 64-row blocks live on it.
        excelSheet = excelSheets.Item(1)

        ' 見えなくなる感じです
        excelApp.Visible = False

        excelApp.Visible = False  ' 非表示

        ' Jet 4.0 provider with a fixed absolute path to the database file; the connection is
        ' opened before the adapter is built.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        ' The month is bound through the single ? placeholder, but 整理番号 is written into the SQL
        ' text as a number. Val keeps only the leading numeric part of the text box, so 12ab
        ' matches 12, and text with no leading digits matches 0.
        da = New OleDbDataAdapter("SELECT * FROM " & "様式第四" & " WHERE " & "実施年月=? AND " & "整理番号 =" & Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OLE DB parameters are positional, so the name given here is not used for matching; this
        ' value fills the one ? in order.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)

        dt = New DataTable
        ' Fill leaves an already-open connection open, so cn stays open until the Finally block
        ' closes it.
        da.Fill(dt)

        ' Row and column numbers below are 1-based Excel indices. Each block adds 64*(n-1) to its
        ' base row, so base row 57 becomes rows 57, 121 and 185.
        With (excelSheet)

            ' First loop: 保険分1 to 保険分4 go in the row given by xlExcel8 and in rows 57 to 59. Each
            ' value gets six cells at columns 91 to 106, three columns apart.
            For k = 1 To 3

                ' The six IIf lines right-align the text: with length L, the first 6-L cells stay
                ' blank and the rest take its characters in order. For 1234, columns 91 and 94 are
                ' blank, 97=1, 100=2, 103=3 and 106=4. IIf evaluates every branch, but Left and
                ' Mid return an empty or shorter string on short input instead of failing.
                If Not IsDBNull(dt(0)("保険分1")) Then
                    ' Only a six-character value fills this leftmost cell. Any other length leaves
                    ' it blank.
                    .Cells(xlExcel8 + 64 * (k - 1), 91) = IIf(Len(dt(0)("保険分1").ToString()) = 6, Left(dt(0)("保険分1").ToString(), 1), "")
                    ' A five-character value such as 12345 starts here, giving 94=1, 97=2, 100=3,
                    ' 103=4, 106=5, with column 91 blank.
                    .Cells(xlExcel8 + 64 * (k - 1), 94) = IIf(Len(dt(0)("保険分1").ToString()) = 6, Mid(dt(0)("保険分1").ToString(), 2, 1), IIf(Len(dt(0)("保険分1").ToString()) = 5, Left(dt(0)("保険分1").ToString(), 1), ""))
                    .Cells(xlExcel8 + 64 * (k - 1), 97) = IIf(Len(dt(0)("保険分1").ToString()) = 6, Mid(dt(0)("保険分1").ToString(), 3, 1), IIf(Len(dt(0)("保険分1").ToString()) = 5, Mid(dt(0)("保険分1").ToString(), 2, 1), IIf(Len(dt(0)("保険分1").ToString()) = 4, Left(dt(0)("保険分1").ToString(), 1), "")))
                    .Cells(xlExcel8 + 64 * (k - 1), 100) = IIf(Len(dt(0)("保険分1").ToString()) = 6, Mid(dt(0)("保険分1").ToString(), 4, 1), IIf(Len(dt(0)("保険分1").ToString()) = 5, Mid(dt(0)("保険分1").ToString(), 3, 1), IIf(Len(dt(0)("保険分1").ToString()) = 4, Mid(dt(0)("保険分1").ToString(), 2, 1), IIf(Len(dt(0)("保険分1").ToString()) = 3, Left(dt(0)("保険分1").ToString(), 1), ""))))
                    .Cells(xlExcel8 + 64 * (k - 1), 103) = IIf(Len(dt(0)("保険分1").ToString()) = 6, Mid(dt(0)("保険分1").ToString(), 5, 1), IIf(Len(dt(0)("保険分1").ToString()) = 5, Mid(dt(0)("保険分1").ToString(), 4, 1), IIf(Len(dt(0)("保険分1").ToString()) = 4, Mid(dt(0)("保険分1").ToString(), 3, 1), IIf(Len(dt(0)("保険分1").ToString()) = 3, Mid(dt(0)("保険分1").ToString(), 2, 1), IIf(Len(dt(0)("保険分1").ToString()) = 2, Left(dt(0)("保険分1").ToString(), 1), "")))))
                    ' The text is compared with 0 as a number under late binding. A zero value
                    ' therefore leaves this last cell blank as well, and the whole group empty.
                    ' Any other value shows its last character here, e.g. 120 gives 0.
                    .Cells(xlExcel8 + 64 * (k - 1), 106) = IIf(dt(0)("保険分1").ToString() = 0, "", Right(dt(0)("保険分1").ToString(), 1))
                End If
                ' Same six-cell layout, in base row 57 for 保険分2.
                If Not IsDBNull(dt(0)("保険分2")) Then
                    .Cells(57 + 64 * (k - 1), 91) = IIf(Len(dt(0)("保険分2").ToString()) = 6, Left(dt(0)("保険分2").ToString(), 1), "")
                    .Cells(57 + 64 * (k - 1), 94) = IIf(Len(dt(0)("保険分2").ToString()) = 6, Mid(dt(0)("保険分2").ToString(), 2, 1), IIf(Len(dt(0)("保険分2").ToString()) = 5, Left(dt(0)("保険分2").ToString(), 1), ""))
                    .Cells(57 + 64 * (k - 1), 97) = IIf(Len(dt(0)("保険分2").ToString()) = 6, Mid(dt(0)("保険分2").ToString(), 3, 1), IIf(Len(dt(0)("保険分2").ToString()) = 5, Mid(dt(0)("保険分2").ToString(), 2, 1), IIf(Len(dt(0)("保険分2").ToString()) = 4, Left(dt(0)("保険分2").ToString(), 1), "")))
                    .Cells(57 + 64 * (k - 1), 100) = IIf(Len(dt(0)("保険分2").ToString()) = 6, Mid(dt(0)("保険分2").ToString(), 4, 1), IIf(Len(dt(0)("保険分2").ToString()) = 5, Mid(dt(0)("保険分2").ToString(), 3, 1), IIf(Len(dt(0)("保険分2").ToString()) = 4, Mid(dt(0)("保険分2").ToString(), 2, 1), IIf(Len(dt(0)("保険分2").ToString()) = 3, Left(dt(0)("保険分2").ToString(), 1), ""))))
                    .Cells(57 + 64 * (k - 1), 103) = IIf(Len(dt(0)("保険分2").ToString()) = 6, Mid(dt(0)("保険分2").ToString(), 5, 1), IIf(Len(dt(0)("保険分2").ToString()) = 5, Mid(dt(0)("保険分2").ToString(), 4, 1), IIf(Len(dt(0)("保険分2").ToString()) = 4, Mid(dt(0)("保険分2").ToString(), 3, 1), IIf(Len(dt(0)("保険分2").ToString()) = 3, Mid(dt(0)("保険分2").ToString(), 2, 1), IIf(Len(dt(0)("保険分2").ToString()) = 2, Left(dt(0)("保険分2").ToString(), 1), "")))))
                    .Cells(57 + 64 * (k - 1), 106) = IIf(dt(0)("保険分2").ToString() = 0, "", Right(dt(0)("保険分2").ToString(), 1))

                End If
                ' Same layout in base row 58 for 保険分3.
                If Not IsDBNull(dt(0)("保険分3")) Then
                    .Cells(58 + 64 * (k - 1), 91) = IIf(Len(dt(0)("保険分3").ToString()) = 6, Left(dt(0)("保険分3").ToString(), 1), "")
                    .Cells(58 + 64 * (k - 1), 94) = IIf(Len(dt(0)("保険分3").ToString()) = 6, Mid(dt(0)("保険分3").ToString(), 2, 1), IIf(Len(dt(0)("保険分3").ToString()) = 5, Left(dt(0)("保険分3").ToString(), 1), ""))
                    .Cells(58 + 64 * (k - 1), 97) = IIf(Len(dt(0)("保険分3").ToString()) = 6, Mid(dt(0)("保険分3").ToString(), 3, 1), IIf(Len(dt(0)("保険分3").ToString()) = 5, Mid(dt(0)("保険分3").ToString(), 2, 1), IIf(Len(dt(0)("保険分3").ToString()) = 4, Left(dt(0)("保険分3").ToString(), 1), "")))
                    .Cells(58 + 64 * (k - 1), 100) = IIf(Len(dt(0)("保険分3").ToString()) = 6, Mid(dt(0)("保険分3").ToString(), 4, 1), IIf(Len(dt(0)("保険分3").ToString()) = 5, Mid(dt(0)("保険分3").ToString(), 3, 1), IIf(Len(dt(0)("保険分3").ToString()) = 4, Mid(dt(0)("保険分3").ToString(), 2, 1), IIf(Len(dt(0)("保険分3").ToString()) = 3, Left(dt(0)("保険分3").ToString(), 1), ""))))
                    .Cells(58 + 64 * (k - 1), 103) = IIf(Len(dt(0)("保険分3").ToString()) = 6, Mid(dt(0)("保険分3").ToString(), 5, 1), IIf(Len(dt(0)("保険分3").ToString()) = 5, Mid(dt(0)("保険分3").ToString(), 4, 1), IIf(Len(dt(0)("保険分3").ToString()) = 4, Mid(dt(0)("保険分3").ToString(), 3, 1), IIf(Len(dt(0)("保険分3").ToString()) = 3, Mid(dt(0)("保険分3").ToString(), 2, 1), IIf(Len(dt(0)("保険分3").ToString()) = 2, Left(dt(0)("保険分3").ToString(), 1), "")))))
                    .Cells(58 + 64 * (k - 1), 106) = IIf(dt(0)("保険分3").ToString() = 0, "", Right(dt(0)("保険分3").ToString(), 1))
                End If
                ' Same layout in base row 59 for 保険分4.
                If Not IsDBNull(dt(0)("保険分4")) Then
                    .Cells(59 + 64 * (k - 1), 91) = IIf(Len(dt(0)("保険分4").ToString()) = 6, Left(dt(0)("保険分4").ToString(), 1), "")
                    .Cells(59 + 64 * (k - 1), 94) = IIf(Len(dt(0)("保険分4").ToString()) = 6, Mid(dt(0)("保険分4").ToString(), 2, 1), IIf(Len(dt(0)("保険分4").ToString()) = 5, Left(dt(0)("保険分4").ToString(), 1), ""))
                    .Cells(59 + 64 * (k - 1), 97) = IIf(Len(dt(0)("保険分4").ToString()) = 6, Mid(dt(0)("保険分4").ToString(), 3, 1), IIf(Len(dt(0)("保険分4").ToString()) = 5, Mid(dt(0)("保険分4").ToString(), 2, 1), IIf(Len(dt(0)("保険分4").ToString()) = 4, Left(dt(0)("保険分4").ToString(), 1), "")))
                    .Cells(59 + 64 * (k - 1), 100) = IIf(Len(dt(0)("保険分4").ToString()) = 6, Mid(dt(0)("保険分4").ToString(), 4, 1), IIf(Len(dt(0)("保険分4").ToString()) = 5, Mid(dt(0)("保険分4").ToString(), 3, 1), IIf(Len(dt(0)("保険分4").ToString()) = 4, Mid(dt(0)("保険分4").ToString(), 2, 1), IIf(Len(dt(0)("保険分4").ToString()) = 3, Left(dt(0)("保険分4").ToString(), 1), ""))))
                    .Cells(59 + 64 * (k - 1), 103) = IIf(Len(dt(0)("保険分4").ToString()) = 6, Mid(dt(0)("保険分4").ToString(), 5, 1), IIf(Len(dt(0)("保険分4").ToString()) = 5, Mid(dt(0)("保険分4").ToString(), 4, 1), IIf(Len(dt(0)("保険分4").ToString()) = 4, Mid(dt(0)("保険分4").ToString(), 3, 1), IIf(Len(dt(0)("保険分4").ToString()) = 3, Mid(dt(0)("保険分4").ToString(), 2, 1), IIf(Len(dt(0)("保険分4").ToString()) = 2, Left(dt(0)("保険分4").ToString(), 1), "")))))
                    .Cells(59 + 64 * (k - 1), 106) = IIf(dt(0)("保険分4").ToString() = 0, "", Right(dt(0)("保険分4").ToString(), 1))
                End If


                ' Second pass, run after all four groups are written. If the text begins with the
                ' character 0, the whole six-cell group is blanked, overriding the first pass. For
                ' a plain 0 this repeats the blank result the first pass already gave.
                If Not IsDBNull(dt(0)("保険分1")) AndAlso Left(dt(0)("保険分1").ToString(), 1) = 0 Then
                    .Cells(xlExcel8 + 64 * (k - 1), 91) = ""
                    .Cells(xlExcel8 + 64 * (k - 1), 94) = ""
                    .Cells(xlExcel8 + 64 * (k - 1), 97) = ""
                    .Cells(xlExcel8 + 64 * (k - 1), 100) = ""
                    .Cells(xlExcel8 + 64 * (k - 1), 103) = ""
                    .Cells(xlExcel8 + 64 * (k - 1), 106) = ""
                End If
                ' Same clearing rule for 保険分2 in base row 57.
                If Not IsDBNull(dt(0)("保険分2")) AndAlso Left(dt(0)("保険分2").ToString(), 1) = 0 Then
                    .Cells(57 + 64 * (k - 1), 91) = ""
                    .Cells(57 + 64 * (k - 1), 94) = ""
                    .Cells(57 + 64 * (k - 1), 97) = ""
                    .Cells(57 + 64 * (k - 1), 100) = ""
                    .Cells(57 + 64 * (k - 1), 103) = ""
                    .Cells(57 + 64 * (k - 1), 106) = ""
                End If
                ' Same clearing rule for 保険分3 in base row 58.
                If Not IsDBNull(dt(0)("保険分3")) AndAlso Left(dt(0)("保険分3").ToString(), 1) = 0 Then
                    .Cells(58 + 64 * (k - 1), 91) = ""
                    .Cells(58 + 64 * (k - 1), 94) = ""
                    .Cells(58 + 64 * (k - 1), 97) = ""
                    .Cells(58 + 64 * (k - 1), 100) = ""
                    .Cells(58 + 64 * (k - 1), 103) = ""
                    .Cells(58 + 64 * (k - 1), 106) = ""
                End If
                ' Same clearing rule for 保険分4 in base row 59.
                If Not IsDBNull(dt(0)("保険分4")) AndAlso Left(dt(0)("保険分4").ToString(), 1) = 0 Then
                    .Cells(59 + 64 * (k - 1), 91) = ""
                    .Cells(59 + 64 * (k - 1), 94) = ""
                    .Cells(59 + 64 * (k - 1), 97) = ""
                    .Cells(59 + 64 * (k - 1), 100) = ""
                    .Cells(59 + 64 * (k - 1), 103) = ""
                    .Cells(59 + 64 * (k - 1), 106) = ""
                End If
            Next

            ' Second loop: the 保険分 特定治療 fields go in rows 49 to 53 of each block at columns 85 to
            ' 110, and the 公費分 給付単位数 goes in row 49 at columns 115 to 140. These groups have six
            ' cells each, five columns apart.
            For i = 1 To 3

                ' Unlike the groups in the first loop, these groups have no zero check on the last
                ' cell and no clearing pass. A value of 0 therefore prints as a single 0 in the
                ' rightmost cell.
                If Not IsDBNull(dt(0)("保険分特定治療給付単位数")) Then
                    .Cells(49 + 64 * (i - 1), 85) = IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 6, Left(dt(0)("保険分特定治療給付単位数").ToString(), 1), "")
                    .Cells(49 + 64 * (i - 1), 90) = IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 6, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 5, Left(dt(0)("保険分特定治療給付単位数").ToString(), 1), ""))
                    .Cells(49 + 64 * (i - 1), 95) = IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 6, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 5, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 4, Left(dt(0)("保険分特定治療給付単位数").ToString(), 1), "")))
                    .Cells(49 + 64 * (i - 1), 100) = IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 6, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 4, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 5, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 4, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 3, Left(dt(0)("保険分特定治療給付単位数").ToString(), 1), ""))))
                    .Cells(49 + 64 * (i - 1), 105) = IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 6, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 5, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 5, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 4, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 4, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 3, Mid(dt(0)("保険分特定治療給付単位数").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療給付単位数").ToString()) = 2, Left(dt(0)("保険分特定治療給付単位数").ToString(), 1), "")))))
                    ' Always the final character of the text, whatever the length.
                    .Cells(49 + 64 * (i - 1), 110) = Right(dt(0)("保険分特定治療給付単位数").ToString(), 1)

                End If

                ' The rate uses three cells in row 51. A rate of 100 gives 1, 0, 0 across columns
                ' 85, 90 and 95, and a two-digit rate such as 90 gives blank, 9, 0. The
                ' comparisons with 100 convert the text to a number first.
                If Not IsDBNull(dt(0)("保険分特定治療給付率")) Then
                    .Cells(51 + 64 * (i - 1), 85) = IIf(dt(0)("保険分特定治療給付率").ToString() = 100, 1, "")
                    ' For 100 the comparison is false, so this cell gets the literal 0 rather than
                    ' a character from the text.
                    .Cells(51 + 64 * (i - 1), 90) = IIf(dt(0)("保険分特定治療給付率").ToString() < 100, Left(dt(0)("保険分特定治療給付率").ToString(), 1), 0)
                    .Cells(51 + 64 * (i - 1), 95) = Right(dt(0)("保険分特定治療給付率").ToString(), 1)
                End If
                ' Same six-cell right-aligned split as 給付単位数, in row 52.
                If Not IsDBNull(dt(0)("保険分特定治療請求額")) Then
                    .Cells(52 + 64 * (i - 1), 85) = IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 6, Left(dt(0)("保険分特定治療請求額").ToString(), 1), "")
                    .Cells(52 + 64 * (i - 1), 90) = IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 6, Mid(dt(0)("保険分特定治療請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 5, Left(dt(0)("保険分特定治療請求額").ToString(), 1), ""))
                    .Cells(52 + 64 * (i - 1), 95) = IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 6, Mid(dt(0)("保険分特定治療請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 5, Mid(dt(0)("保険分特定治療請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 4, Left(dt(0)("保険分特定治療請求額").ToString(), 1), "")))
                    .Cells(52 + 64 * (i - 1), 100) = IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 6, Mid(dt(0)("保険分特定治療請求額").ToString(), 4, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 5, Mid(dt(0)("保険分特定治療請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 4, Mid(dt(0)("保険分特定治療請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 3, Left(dt(0)("保険分特定治療請求額").ToString(), 1), ""))))
                    .Cells(52 + 64 * (i - 1), 105) = IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 6, Mid(dt(0)("保険分特定治療請求額").ToString(), 5, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 5, Mid(dt(0)("保険分特定治療請求額").ToString(), 4, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 4, Mid(dt(0)("保険分特定治療請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 3, Mid(dt(0)("保険分特定治療請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療請求額").ToString()) = 2, Left(dt(0)("保険分特定治療請求額").ToString(), 1), "")))))
                    .Cells(52 + 64 * (i - 1), 110) = Right(dt(0)("保険分特定治療請求額").ToString(), 1)
                End If
                ' Same split again, in row 53.
                If Not IsDBNull(dt(0)("保険分特定治療利用者負担額")) Then
                    .Cells(53 + 64 * (i - 1), 85) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 6, Left(dt(0)("保険分特定治療利用者負担額").ToString(), 1), "")
                    .Cells(53 + 64 * (i - 1), 90) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 5, Left(dt(0)("保険分特定治療利用者負担額").ToString(), 1), ""))
                    .Cells(53 + 64 * (i - 1), 95) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 4, Left(dt(0)("保険分特定治療利用者負担額").ToString(), 1), "")))
                    .Cells(53 + 64 * (i - 1), 100) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 4, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 4, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 3, Left(dt(0)("保険分特定治療利用者負担額").ToString(), 1), ""))))
                    .Cells(53 + 64 * (i - 1), 105) = IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 6, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 5, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 5, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 4, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 4, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 3, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 3, Mid(dt(0)("保険分特定治療利用者負担額").ToString(), 2, 1), IIf(Len(dt(0)("保険分特定治療利用者負担額").ToString()) = 2, Left(dt(0)("保険分特定治療利用者負担額").ToString(), 1), "")))))
                    .Cells(53 + 64 * (i - 1), 110) = Right(dt(0)("保険分特定治療利用者負担額").ToString(), 1)
                End If

                ' The 公費分 給付単位数 is written in this loop, while the other 公費分 特定治療 fields are in
                ' the next one. Both loops write the same three blocks, and their cells do not
                ' overlap, so the split between loops does not change the result.
                If Not IsDBNull(dt(0)("公費分特定治療給付単位数")) Then
                    .Cells(49 + 64 * (i - 1), 115) = IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 6, Left(dt(0)("公費分特定治療給付単位数").ToString(), 1), "")
                    .Cells(49 + 64 * (i - 1), 120) = IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 6, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 5, Left(dt(0)("公費分特定治療給付単位数").ToString(), 1), ""))
                    .Cells(49 + 64 * (i - 1), 125) = IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 6, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 5, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 4, Left(dt(0)("公費分特定治療給付単位数").ToString(), 1), "")))
                    .Cells(49 + 64 * (i - 1), 130) = IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 6, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 4, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 5, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 4, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 3, Left(dt(0)("公費分特定治療給付単位数").ToString(), 1), ""))))
                    .Cells(49 + 64 * (i - 1), 135) = IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 6, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 5, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 5, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 4, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 4, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 3, Mid(dt(0)("公費分特定治療給付単位数").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療給付単位数").ToString()) = 2, Left(dt(0)("公費分特定治療給付単位数").ToString(), 1), "")))))
                    .Cells(49 + 64 * (i - 1), 140) = Right(dt(0)("公費分特定治療給付単位数").ToString(), 1)
                End If
            Next


            ' Third loop: the 公費分 rate, 請求額 and 利用者負担額 (rows 51 to 53, columns 115 to 140), then
            ' 利用者負担額1 to 4, the totals in row 60, and 保険分請求額 in row 61 of each block.
            For j = 1 To 3

                ' Same three-cell rate layout as the 保険分 rate, 30 columns further right.
                If Not IsDBNull(dt(0)("公費分特定治療給付率")) Then
                    .Cells(51 + 64 * (j - 1), 115) = IIf(dt(0)("公費分特定治療給付率").ToString() = 100, 1, "")
                    .Cells(51 + 64 * (j - 1), 120) = IIf(dt(0)("公費分特定治療給付率").ToString() < 100, Left(dt(0)("公費分特定治療給付率").ToString(), 1), 0)
                    .Cells(51 + 64 * (j - 1), 125) = Right(dt(0)("公費分特定治療給付率").ToString(), 1)
                End If
                ' Same six-cell split as the 保険分 請求額, five columns apart from column 115.
                If Not IsDBNull(dt(0)("公費分特定治療請求額")) Then
                    .Cells(52 + 64 * (j - 1), 115) = IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 6, Left(dt(0)("公費分特定治療請求額").ToString(), 1), "")
                    .Cells(52 + 64 * (j - 1), 120) = IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 6, Mid(dt(0)("公費分特定治療請求額").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 5, Left(dt(0)("公費分特定治療請求額").ToString(), 1), ""))
                    .Cells(52 + 64 * (j - 1), 125) = IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 6, Mid(dt(0)("公費分特定治療請求額").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 5, Mid(dt(0)("公費分特定治療請求額").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 4, Left(dt(0)("公費分特定治療請求額").ToString(), 1), "")))
                    .Cells(52 + 64 * (j - 1), 130) = IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 6, Mid(dt(0)("公費分特定治療請求額").ToString(), 4, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 5, Mid(dt(0)("公費分特定治療請求額").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 4, Mid(dt(0)("公費分特定治療請求額").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 3, Left(dt(0)("公費分特定治療請求額").ToString(), 1), ""))))
                    .Cells(52 + 64 * (j - 1), 135) = IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 6, Mid(dt(0)("公費分特定治療請求額").ToString(), 5, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 5, Mid(dt(0)("公費分特定治療請求額").ToString(), 4, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 4, Mid(dt(0)("公費分特定治療請求額").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 3, Mid(dt(0)("公費分特定治療請求額").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療請求額").ToString()) = 2, Left(dt(0)("公費分特定治療請求額").ToString(), 1), "")))))
                    .Cells(52 + 64 * (j - 1), 140) = Right(dt(0)("公費分特定治療請求額").ToString(), 1)
                End If
                ' Row 53, same split and columns as the 公費分 請求額 above.
                If Not IsDBNull(dt(0)("公費分特定治療利用者負担額")) Then
                    .Cells(53 + 64 * (j - 1), 115) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 6, Left(dt(0)("公費分特定治療利用者負担額").ToString(), 1), "")
                    .Cells(53 + 64 * (j - 1), 120) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 5, Left(dt(0)("公費分特定治療利用者負担額").ToString(), 1), ""))
                    .Cells(53 + 64 * (j - 1), 125) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 4, Left(dt(0)("公費分特定治療利用者負担額").ToString(), 1), "")))
                    .Cells(53 + 64 * (j - 1), 130) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 4, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 4, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 3, Left(dt(0)("公費分特定治療利用者負担額").ToString(), 1), ""))))
                    .Cells(53 + 64 * (j - 1), 135) = IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 6, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 5, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 5, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 4, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 4, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 3, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 3, Mid(dt(0)("公費分特定治療利用者負担額").ToString(), 2, 1), IIf(Len(dt(0)("公費分特定治療利用者負担額").ToString()) = 2, Left(dt(0)("公費分特定治療利用者負担額").ToString(), 1), "")))))
                    .Cells(53 + 64 * (j - 1), 140) = Right(dt(0)("公費分特定治療利用者負担額").ToString(), 1)
                End If

                ' 利用者負担額 uses five cells (columns 130 to 142, three apart), so five characters
                ' fill every position. For example, 850 gives blank, blank, 8, 5, 0. A zero value
                ' leaves the group empty through the numeric check in column 142. These fields get
                ' no leading-zero clearing pass.
                If Not IsDBNull(dt(0)("利用者負担額1")) Then
                    .Cells(xlExcel8 + 64 * (j - 1), 130) = IIf(Len(dt(0)("利用者負担額1").ToString()) = 5, Left(dt(0)("利用者負担額1").ToString(), 1), "")
                    .Cells(xlExcel8 + 64 * (j - 1), 133) = IIf(Len(dt(0)("利用者負担額1").ToString()) = 5, Mid(dt(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 4, Left(dt(0)("利用者負担額1").ToString(), 1), ""))
                    .Cells(xlExcel8 + 64 * (j - 1), 136) = IIf(Len(dt(0)("利用者負担額1").ToString()) = 5, Mid(dt(0)("利用者負担額1").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 4, Mid(dt(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 3, Left(dt(0)("利用者負担額1").ToString(), 1), "")))
                    .Cells(xlExcel8 + 64 * (j - 1), 139) = IIf(Len(dt(0)("利用者負担額1").ToString()) = 5, Mid(dt(0)("利用者負担額1").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 4, Mid(dt(0)("利用者負担額1").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 3, Mid(dt(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額1").ToString()) = 2, Left(dt(0)("利用者負担額1").ToString(), 1), ""))))
                    .Cells(xlExcel8 + 64 * (j - 1), 142) = IIf(dt(0)("利用者負担額1").ToString() = 0, "", Right(dt(0)("利用者負担額1").ToString(), 1))
                End If
                ' Same five-cell layout for 利用者負担額2 in base row 57.
                If Not IsDBNull(dt(0)("利用者負担額2")) Then
                    .Cells(57 + 64 * (j - 1), 130) = IIf(Len(dt(0)("利用者負担額2").ToString()) = 5, Left(dt(0)("利用者負担額2").ToString(), 1), "")
                    .Cells(57 + 64 * (j - 1), 133) = IIf(Len(dt(0)("利用者負担額2").ToString()) = 5, Mid(dt(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 4, Left(dt(0)("利用者負担額2").ToString(), 1), ""))
                    .Cells(57 + 64 * (j - 1), 136) = IIf(Len(dt(0)("利用者負担額2").ToString()) = 5, Mid(dt(0)("利用者負担額2").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 4, Mid(dt(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 3, Left(dt(0)("利用者負担額2").ToString(), 1), "")))
                    .Cells(57 + 64 * (j - 1), 139) = IIf(Len(dt(0)("利用者負担額2").ToString()) = 5, Mid(dt(0)("利用者負担額2").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 4, Mid(dt(0)("利用者負担額2").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 3, Mid(dt(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額2").ToString()) = 2, Left(dt(0)("利用者負担額2").ToString(), 1), ""))))
                    .Cells(57 + 64 * (j - 1), 142) = IIf(dt(0)("利用者負担額2").ToString() = 0, "", Right(dt(0)("利用者負担額2").ToString(), 1))
                End If
                ' Same five-cell layout for 利用者負担額3 in base row 58.
                If Not IsDBNull(dt(0)("利用者負担額3")) Then
                    .Cells(58 + 64 * (j - 1), 130) = IIf(Len(dt(0)("利用者負担額3").ToString()) = 5, Left(dt(0)("利用者負担額3").ToString(), 1), "")
                    .Cells(58 + 64 * (j - 1), 133) = IIf(Len(dt(0)("利用者負担額3").ToString()) = 5, Mid(dt(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 4, Left(dt(0)("利用者負担額3").ToString(), 1), ""))
                    .Cells(58 + 64 * (j - 1), 136) = IIf(Len(dt(0)("利用者負担額3").ToString()) = 5, Mid(dt(0)("利用者負担額3").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 4, Mid(dt(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 3, Left(dt(0)("利用者負担額3").ToString(), 1), "")))
                    .Cells(58 + 64 * (j - 1), 139) = IIf(Len(dt(0)("利用者負担額3").ToString()) = 5, Mid(dt(0)("利用者負担額3").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 4, Mid(dt(0)("利用者負担額3").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 3, Mid(dt(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額3").ToString()) = 2, Left(dt(0)("利用者負担額3").ToString(), 1), ""))))
                    .Cells(58 + 64 * (j - 1), 142) = IIf(dt(0)("利用者負担額3").ToString() = 0, "", Right(dt(0)("利用者負担額3").ToString(), 1))
                End If
                ' Same five-cell layout for 利用者負担額4 in base row 59.
                If Not IsDBNull(dt(0)("利用者負担額4")) Then
                    .Cells(59 + 64 * (j - 1), 130) = IIf(Len(dt(0)("利用者負担額4").ToString()) = 5, Left(dt(0)("利用者負担額4").ToString(), 1), "")
                    .Cells(59 + 64 * (j - 1), 133) = IIf(Len(dt(0)("利用者負担額4").ToString()) = 5, Mid(dt(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 4, Left(dt(0)("利用者負担額4").ToString(), 1), ""))
                    .Cells(59 + 64 * (j - 1), 136) = IIf(Len(dt(0)("利用者負担額4").ToString()) = 5, Mid(dt(0)("利用者負担額4").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 4, Mid(dt(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 3, Left(dt(0)("利用者負担額4").ToString(), 1), "")))
                    .Cells(59 + 64 * (j - 1), 139) = IIf(Len(dt(0)("利用者負担額4").ToString()) = 5, Mid(dt(0)("利用者負担額4").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 4, Mid(dt(0)("利用者負担額4").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 3, Mid(dt(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額4").ToString()) = 2, Left(dt(0)("利用者負担額4").ToString(), 1), ""))))
                    .Cells(59 + 64 * (j - 1), 142) = IIf(dt(0)("利用者負担額4").ToString() = 0, "", Right(dt(0)("利用者負担額4").ToString(), 1))
                End If

                ' 費用額合計 goes in base row 60, with six cells at columns 73 to 88, three apart.
                If Not IsDBNull(dt(0)("費用額合計")) Then
                    .Cells(60 + 64 * (j - 1), 73) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Left(dt(0)("費用額合計").ToString(), 1), "")
                    .Cells(60 + 64 * (j - 1), 76) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Mid(dt(0)("費用額合計").ToString(), 2, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 5, Left(dt(0)("費用額合計").ToString(), 1), ""))
                    .Cells(60 + 64 * (j - 1), 79) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Mid(dt(0)("費用額合計").ToString(), 3, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 5, Mid(dt(0)("費用額合計").ToString(), 2, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 4, Left(dt(0)("費用額合計").ToString(), 1), "")))
                    .Cells(60 + 64 * (j - 1), 82) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Mid(dt(0)("費用額合計").ToString(), 4, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 5, Mid(dt(0)("費用額合計").ToString(), 3, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 4, Mid(dt(0)("費用額合計").ToString(), 2, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 3, Left(dt(0)("費用額合計").ToString(), 1), ""))))
                    .Cells(60 + 64 * (j - 1), 85) = IIf(Len(dt(0)("費用額合計").ToString()) = 6, Mid(dt(0)("費用額合計").ToString(), 5, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 5, Mid(dt(0)("費用額合計").ToString(), 4, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 4, Mid(dt(0)("費用額合計").ToString(), 3, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 3, Mid(dt(0)("費用額合計").ToString(), 2, 1), IIf(Len(dt(0)("費用額合計").ToString()) = 2, Left(dt(0)("費用額合計").ToString(), 1), "")))))
                    ' Zero blanks this cell, and the next block then blanks the whole group when
                    ' the text starts with 0.
                    .Cells(60 + 64 * (j - 1), 88) = IIf(dt(0)("費用額合計").ToString() = 0, "", Right(dt(0)("費用額合計").ToString(), 1))
                End If
                ' Same leading-zero clearing rule as the 保険分 groups, applied to row 60 columns 73
                ' to 88.
                If Not IsDBNull(dt(0)("費用額合計")) AndAlso Left(dt(0)("費用額合計").ToString(), 1) = 0 Then
                    .Cells(60 + 64 * (j - 1), 73) = ""
                    .Cells(60 + 64 * (j - 1), 76) = ""
                    .Cells(60 + 64 * (j - 1), 79) = ""
                    .Cells(60 + 64 * (j - 1), 82) = ""
                    .Cells(60 + 64 * (j - 1), 85) = ""
                    .Cells(60 + 64 * (j - 1), 88) = ""
                End If

                ' 利用者負担額合計 shares row 60 with 費用額合計 but uses the five-cell layout at columns 130
                ' to 142, the same columns as 利用者負担額1 to 4.
                If Not IsDBNull(dt(0)("利用者負担額合計")) Then
                    .Cells(60 + 64 * (j - 1), 130) = IIf(Len(dt(0)("利用者負担額合計").ToString()) = 5, Left(dt(0)("利用者負担額合計").ToString(), 1), "")
                    .Cells(60 + 64 * (j - 1), 133) = IIf(Len(dt(0)("利用者負担額合計").ToString()) = 5, Mid(dt(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 4, Left(dt(0)("利用者負担額合計").ToString(), 1), ""))
                    .Cells(60 + 64 * (j - 1), 136) = IIf(Len(dt(0)("利用者負担額合計").ToString()) = 5, Mid(dt(0)("利用者負担額合計").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 4, Mid(dt(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 3, Left(dt(0)("利用者負担額合計").ToString(), 1), "")))
                    .Cells(60 + 64 * (j - 1), 139) = IIf(Len(dt(0)("利用者負担額合計").ToString()) = 5, Mid(dt(0)("利用者負担額合計").ToString(), 4, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 4, Mid(dt(0)("利用者負担額合計").ToString(), 3, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 3, Mid(dt(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(dt(0)("利用者負担額合計").ToString()) = 2, Left(dt(0)("利用者負担額合計").ToString(), 1), ""))))
                    .Cells(60 + 64 * (j - 1), 142) = IIf(dt(0)("利用者負担額合計").ToString() = 0, "", Right(dt(0)("利用者負担額合計").ToString(), 1))
                End If

                ' 保険分請求額 in base row 61 uses the same six columns as 保険分1 to 4 and the same zero
                ' handling in column 106.
                If Not IsDBNull(dt(0)("保険分請求額")) Then
                    .Cells(61 + 64 * (j - 1), 91) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Left(dt(0)("保険分請求額").ToString(), 1), "")
                    .Cells(61 + 64 * (j - 1), 94) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Mid(dt(0)("保険分請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 5, Left(dt(0)("保険分請求額").ToString(), 1), ""))
                    .Cells(61 + 64 * (j - 1), 97) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Mid(dt(0)("保険分請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 5, Mid(dt(0)("保険分請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 4, Left(dt(0)("保険分請求額").ToString(), 1), "")))
                    .Cells(61 + 64 * (j - 1), 100) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Mid(dt(0)("保険分請求額").ToString(), 4, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 5, Mid(dt(0)("保険分請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 4, Mid(dt(0)("保険分請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 3, Left(dt(0)("保険分請求額").ToString(), 1), ""))))
                    .Cells(61 + 64 * (j - 1), 103) = IIf(Len(dt(0)("保険分請求額").ToString()) = 6, Mid(dt(0)("保険分請求額").ToString(), 5, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 5, Mid(dt(0)("保険分請求額").ToString(), 4, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 4, Mid(dt(0)("保険分請求額").ToString(), 3, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 3, Mid(dt(0)("保険分請求額").ToString(), 2, 1), IIf(Len(dt(0)("保険分請求額").ToString()) = 2, Left(dt(0)("保険分請求額").ToString(), 1), "")))))
                    .Cells(61 + 64 * (j - 1), 106) = IIf(dt(0)("保険分請求額").ToString() = 0, "", Right(dt(0)("保険分請求額").ToString(), 1))
                End If

                ' Leading-zero clearing for 保険分請求額, run after the group above is written so it can
                ' override it.
                If Not IsDBNull(dt(0)("保険分請求額")) AndAlso Left(dt(0)("保険分請求額").ToString(), 1) = 0 Then
                    .Cells(61 + 64 * (j - 1), 91) = ""
                    .Cells(61 + 64 * (j - 1), 94) = ""
                    .Cells(61 + 64 * (j - 1), 97) = ""
                    .Cells(61 + 64 * (j - 1), 100) = ""
                    .Cells(61 + 64 * (j - 1), 103) = ""
                    .Cells(61 + 64 * (j - 1), 106) = ""
                End If
            Next


        End With

        ' Turned off so SaveAs can replace the file already at the target path without Excel
        ' asking for confirmation.
        excelApp.DisplayAlerts = False      ' 警告非表示
        ' Version is text compared with 12.0 as a number under late binding. Below 12, nothing is
        ' saved, and the edits are dropped when the Finally block quits Excel with alerts off.
        If excelApp.Version >= 12.0 Then
            ' The workbook goes back to the user's Documents folder under the same file name it was
            ' opened from.
            saveName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\居宅サービス介護給付費明細書（様式第四の二複数公費1）(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is used here rather than excelBook; right after Open in this hidden
            ' instance, the opened workbook is the active one.
            excelApp.ActiveWorkbook.SaveAs(saveName)    ' 上書き保存
            ' The form's cursor is reset only on this save path. An exception or an older Excel
            ' leaves the cursor as it was.
            My.Forms.提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Passing True saves again on close. The workbook already points at the Documents file
            ' after SaveAs.
            excelApp.ActiveWorkbook.Close(True)         ' 上書き保存と同じ
        End If

        ' Restored on the normal path; the Finally block turns alerts off again just before Quit.
        excelApp.DisplayAlerts = True       ' 警告表示

        Finally
            ' Runs on success and on any exception raised inside the Try. The connection is closed
            ' first, then the Excel objects are handed over from the sheet outward.
            If cn IsNot Nothing Then cn.Close()
            ' Objects go to MRComObject from innermost (sheet) to the workbook collection, and the
            ' application goes last, after Quit.
            MRComObject(excelSheet)
            MRComObject(excelSheets)
            MRComObject(excelBook)
            MRComObject(excelBooks)
            ' Alerts are off so Quit does not prompt about unsaved changes; those changes are
            ' discarded when the save branch was skipped or never reached.
            excelApp.DisplayAlerts = False
            ' Quit is called while excelApp is still usable, before the application reference is
            ' passed to MRComObject on the next line.
            excelApp.Quit()
            MRComObject(excelApp)
        End Try
    End Sub
End Module
