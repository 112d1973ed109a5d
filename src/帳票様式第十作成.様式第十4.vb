' Fills a statement workbook that already exists in the documents folder with the service lines
' shown in 提供サービス_実績フォロー.DataGridView2 and the totals stored in the 様式第十 table for the same month
' and 整理番号, then saves it under the same name. It first opens the workbook named from the form's
' 氏名 and cbo実施年月 text. It then reads one database row into memory and closes the connection before
' writing anything. Next it writes each grid row from sheet row 23 down, the totals in row 31 and
' the rate boxes in row 45, and empties cells that hold 0. Finally it saves, quits Excel and
' passes each COM reference to MRComObject. The form must stay loaded the whole time, because its
' controls are read at the start and its progress bar and cursor are set near the end.
Option Explicit On
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices


Partial Module 帳票様式第十作成

    ''' <summary>
    ''' Takes no arguments and returns nothing. Every input comes from controls on 提供サービス_実績フォロー,
    ''' from one database row and from the workbook already on disk, and the result exists only as
    ''' the saved file.
    ''' </summary>
    Public Sub 様式第十4()

        ' Each Excel object, from the application down to the first sheet, has its own variable so
        ' that each one can be handed to MRComObject at the end, inner objects first.
        Dim XLAPP As Excel.Application
        Dim XLBOOK As Excel.Workbook
        Dim XLBOOKS As Excel.Workbooks
        ' xlbooktatle holds the full path of the workbook to open. It is built once and used only
        ' for Open.
        Dim xlbooktatle As String
        Dim XLSHEET1 As Excel.Worksheet
        Dim XLSHEETS As Excel.Sheets

        Dim i As Integer
        Dim n As Integer
        ' kohyo_Int keeps the fund-1 rate as a whole number, so CStr gives its digit count with no
        ' decimal part. For example, Val("90") is 90 and CStr(90) is "90", which has length 2.
        Dim kohyo_Int As Integer
        ' kohyo_mozi is used only for the SaveAs path near the end.
        Dim kohyo_mozi As String

        ' New starts a separate, hidden Excel instance rather than attaching to one the user has
        ' open. Quitting it at the end does not close the user's own workbooks.
        XLAPP = New Excel.Application()
        XLBOOKS = XLAPP.Workbooks
        ' The file must already exist under this name, built from the on-screen name and month.
        ' Open fails if it does not, before any database work.
        xlbooktatle = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第十）(" & _
                        提供サービス_実績フォロー.氏名.Text & "_" & _
                        提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        XLBOOK = XLBOOKS.Open(xlbooktatle, , False)
        XLSHEETS = XLBOOK.Worksheets
        ' Item(1) is the leftmost sheet, so the form must stay the first sheet of the workbook.
        ' Every cell write below goes to it.
        XLSHEET1 = XLSHEETS.Item(1)

        XLAPP.Visible = False

        XLAPP.Visible = False

        ' The Jet 4.0 OLE DB provider exists only as a 32-bit component, so this connection opens
        ' only in a 32-bit process. The database path is fixed and does not follow the workbook's
        ' location.
        Dim cnt As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        cnt.Open()

        ' OLE DB binds parameters by position, not by name, so this value fills the single ?
        ' placeholder. 整理番号 goes through Val, so non-numeric text becomes 0.
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnt)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        Dim dt As DataTable = New DataTable()

        ' At least one row must match. Every later read uses dt(0) with no row-count check.
        da.Fill(dt)
        ' Once Fill has run, dt holds its own copy of the row. The adapter and connection can
        ' therefore be released here, and nothing below touches the database.
        da.Dispose()
        cnt.Close()
        cnt.Dispose()


        ' Inside this block every bare .Cells refers to XLSHEET1. Assigning "" makes a box show
        ' nothing, which is how leading boxes of short values are cleared.
        With XLSHEET1
            ' Grid row i goes to sheet row 23+i, with one character per box every third column.
            ' Row 31 is written after this loop, so its total columns override any grid row
            ' landing there.
            For i = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                '事業所番号
                .Cells(23 + i, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(1).Value
                '被保険者番号
                .Cells(23 + i, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                ' Boxes 35 to 50 take characters 1 to 5 and then the last character, so a
                ' six-character number such as "123456" fills them in order.
                .Cells(23 + i, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 2, 1)
                .Cells(23 + i, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 3, 1)
                .Cells(23 + i, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 4, 1)
                .Cells(23 + i, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 5, 1)
                .Cells(23 + i, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(2).Value, 1)
                '保険給付率
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value) = 4 Then
                    ' A four-character rate fills all four boxes 53 to 62, so "1234" gives 1, 2,
                    ' 3, 4. The three length tests exclude each other, so at most one branch
                    ' writes per row.
                    .Cells(23 + i, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(23 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 3, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' A three-character rate moves one box to the right and the first box is cleared,
                ' so "123" gives blank, 1, 2, 3.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 3 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 2, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                ' A two-character rate such as "90" gives blank, blank, 9, 0. Any other length
                ' writes none of the four boxes and leaves whatever the workbook held.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value)) = 2 Then
                    .Cells(23 + i, 53) = ""
                    .Cells(23 + i, 56) = ""
                    .Cells(23 + i, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                    .Cells(23 + i, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(3).Value, 1)
                End If
                '負担率
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value) Then
                    ' A one-character value writes only column 68, and column 65 keeps what the
                    ' workbook already holds.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 2 Then
                        ' "10" puts 1 in column 65 and 0 in column 68.
                        .Cells(23 + i, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                        .Cells(23 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value)) = 1 Then
                        .Cells(23 + i, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(4).Value, 1)
                    End If
                Else
                    ' A null burden clears both boxes, so that row shows nothing there.
                    .Cells(23 + i, 65) = ""
                    .Cells(23 + i, 68) = ""
                End If
                'サービスコード
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value) Then
                    ' The code is right-aligned into six boxes, columns 71 to 86. Shorter values
                    ' blank the leading boxes. Lengths outside 2 to 6 write nothing.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 6 Then
                        ' The first character is compared with 0 numerically, so it must be a
                        ' digit. A 0 there is shown blank only for six- and three-character codes.
                        .Cells(23 + i, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        ' The other five characters go in order to columns 74 to 86, so "012345"
                        ' gives blank, 1, 2, 3, 4, 5.
                        .Cells(23 + i, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 5, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 5 Then
                        ' A five-character code starts one box further right, so "12345" gives
                        ' blank, 1, 2, 3, 4, 5.
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 4, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 4 Then
                        ' "1234" gives blank, blank, 1, 2, 3, 4.
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 3, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 3 Then
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        ' "012" leaves columns 71 to 80 blank and puts 1 in 83 and 2 in 86.
                        .Cells(23 + i, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1))
                        .Cells(23 + i, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 2, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)) = 2 Then
                        ' A two-character code such as "12" fills only columns 83 and 86.
                        .Cells(23 + i, 71) = ""
                        .Cells(23 + i, 74) = ""
                        .Cells(23 + i, 77) = ""
                        .Cells(23 + i, 80) = ""
                        .Cells(23 + i, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                        .Cells(23 + i, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value, 1)
                    End If
                Else
                    ' A null code clears all six boxes so no earlier content shows through.
                    .Cells(23 + i, 71) = ""
                    .Cells(23 + i, 74) = ""
                    .Cells(23 + i, 77) = ""
                    .Cells(23 + i, 80) = ""
                    .Cells(23 + i, 83) = ""
                    .Cells(23 + i, 86) = ""
                End If

                '算定回数、算定日数
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value) Then
                    ' Counts are right-aligned into two boxes, 89 and 92, so only values up to two
                    ' digits are written.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 2 Then
                        ' "15" prints 1 in column 89 and 5 in column 92.
                        .Cells(23 + i, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                        .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value)) = 1 Then
                        ' "7" clears the tens box and prints 7 in the ones box.
                        .Cells(23 + i, 89) = ""
                        .Cells(23 + i, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(6).Value, 1)
                    End If
                Else
                    ' A null count clears both boxes.
                    .Cells(23 + i, 89) = ""
                    .Cells(23 + i, 92) = ""
                End If

                'サービス単位数
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value) Then
                    ' Units are right-aligned into five boxes, columns 95 to 107. A single 0 is
                    ' shown as a blank box.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 5 Then
                        ' Five digits fill all five boxes, so "12345" gives 1 to 5 in columns 95
                        ' to 107.
                        .Cells(23 + i, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 4, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 4 Then
                        ' Each shorter length clears one more leading box, so "1234" gives blank,
                        ' 1, 2, 3, 4.
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 3, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 3 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 2, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 2 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                        .Cells(23 + i, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value)) = 1 Then
                        .Cells(23 + i, 95) = ""
                        .Cells(23 + i, 98) = ""
                        .Cells(23 + i, 101) = ""
                        .Cells(23 + i, 104) = ""
                        ' "0" leaves column 107 blank, while "7" prints 7 there.
                        .Cells(23 + i, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(7).Value, 1))
                    End If
                Else
                    ' Null units clear all five boxes.
                    .Cells(23 + i, 95) = ""
                    .Cells(23 + i, 98) = ""
                    .Cells(23 + i, 101) = ""
                    .Cells(23 + i, 104) = ""
                    .Cells(23 + i, 107) = ""
                End If
                '所定単位数
                .Cells(23 + i, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(10).Value)
            Next

            '総合計*****************************************************************************************************************
            If Not IsDBNull(dt(0).Item("サービス単位数合計").ToString) Then
                ' The total is right-aligned into six boxes, columns 71 to 86. For example, 12345
                ' gives 71 blank, then 1, 2, 3, 4, 5. Longer values put only their last digit in
                ' column 86.
                .Cells(31, 71) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")
                ' Each box picks its character by its place counted from the right. Column 74 is
                ' fifth from the right, so it reads character 2 of a six-character total or
                ' character 1 of a five-character one. For "987", columns 71 to 77 stay blank and
                ' columns 80, 83 and 86 get 9, 8 and 7.
                .Cells(31, 74) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Left(dt(0).Item("サービス単位数合計").ToString, 1), ""))
                .Cells(31, 77) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")))
                .Cells(31, 80) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 3, Left(dt(0).Item("サービス単位数合計").ToString, 1), ""))))
                .Cells(31, 83) = IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 6, Mid(dt(0).Item("サービス単位数合計").ToString, 5, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 5, Mid(dt(0).Item("サービス単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 4, Mid(dt(0).Item("サービス単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 3, Mid(dt(0).Item("サービス単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("サービス単位数合計").ToString) = 2, Left(dt(0).Item("サービス単位数合計").ToString, 1), "")))))
                ' Right with length 1 always writes the last character, so column 86 is filled for
                ' any non-empty total.
                .Cells(31, 86) = Right(dt(0).Item("サービス単位数合計").ToString, 1)
            End If
            '総合計*****************************************************************************************************************
            If Not IsDBNull(dt(0).Item("公費対象単位数合計")) Then
                ' The fund total uses five boxes, 95 to 107, picked the same right-aligned way.
                ' For "4321", column 95 stays blank, 98 to 104 get 4, 3 and 2, and 107 gets 1.
                .Cells(31, 95) = IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Left(dt(0).Item("公費対象単位数合計").ToString, 1), "")
                .Cells(31, 98) = IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Left(dt(0).Item("公費対象単位数合計").ToString, 1), ""))
                .Cells(31, 101) = IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 3, Left(dt(0).Item("公費対象単位数合計").ToString, 1), "")))
                .Cells(31, 104) = IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 5, Mid(dt(0).Item("公費対象単位数合計").ToString, 4, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 4, Mid(dt(0).Item("公費対象単位数合計").ToString, 3, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 3, Mid(dt(0).Item("公費対象単位数合計").ToString, 2, 1), IIf(Len(dt(0).Item("公費対象単位数合計").ToString) = 2, Left(dt(0).Item("公費対象単位数合計").ToString, 1), ""))))
                ' The whole text is compared with 0, so it must be numeric. Only a total of
                ' exactly zero blanks column 107. A total of 10 still shows 0 there.
                .Cells(31, 107) = IIf(dt(0).Item("公費対象単位数合計").ToString = 0, "", Right(dt(0).Item("公費対象単位数合計").ToString, 1))
            End If
            '********************************************************************************************
            .Cells(58, 115) = 1
            ' Row 58, columns 115 and 130, receive the constant 1 on every run, whatever the data.
            .Cells(58, 130) = 1
            ' This reads a value already in the workbook after the cells above are written, so
            ' keep it after them. The rate boxes are filled only when that value is positive.
            If .Cells(43, 140).Value > 0 Then
                ' Val makes an empty or non-numeric rate 0, which still writes 0 in column 125.
                ' For example, 100 gives 1, 0, 0 and 90 gives blank, 9, 0.
                kohyo_Int = Val(dt(0).Item("公費1給付率").ToString.ToString)
                ' Left and Mid work on the text form of the integer, so 100 is split as "100".
                .Cells(45, 115) = IIf(Len(CStr(kohyo_Int)) = 3, Left(kohyo_Int, 1), "")
                .Cells(45, 120) = IIf(Len(CStr(kohyo_Int)) = 3, Mid(kohyo_Int, 2, 1), IIf(Len(CStr(kohyo_Int)) = 2, Left(kohyo_Int, 1), ""))
                .Cells(45, 125) = Right(kohyo_Int, 1)
            Else
                ' When the check cell is empty, zero or negative, the three rate boxes are
                ' cleared. An empty cell compares as 0 in this test.
                .Cells(45, 115) = ""
                .Cells(45, 120) = ""
                .Cells(45, 125) = ""
            End If
            If IsDBNull(.Cells(43, 80).Value) And .Cells(47, 80).Value = 0 Then
                .Cells(47, 80) = ""
            End If
            '********************************************************************************************
            If .Cells(18, 73).Value = 0 Then
                ' A cell already holding 0 is emptied so its box shows nothing. A cell holding
                ' text that is not a number makes this comparison throw.
                .Cells(18, 73) = ""
            End If
            ' This covers rows 35 to 39 in column 48.
            For n = 0 To 4
                ' Each of the five cells is tested on its own, so only those holding 0 are cleared
                ' and the rest keep their values.
                If .Cells(35 + n, 48).Value = 0 Then
                    .Cells(35 + n, 48) = ""
                End If
            Next
            ' Same zero-to-blank rule for a single cell.
            If .Cells(36, 56).Value = 0 Then
                .Cells(36, 56) = ""
            End If
            If IsDBNull(.Cells(23, 107).Value) And .Cells(23, 92).Value = 0 Then
                .Cells(23, 92) = ""
            End If
            '*******************************************************************************************
            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 100

        End With
        ' With alerts off, SaveAs overwrites an existing file of the same name in My Documents
        ' without asking.
        XLAPP.DisplayAlerts = False
        ' Version is text such as "12.0" and is compared numerically here. Below 12 nothing is
        ' saved or closed before Quit.
        If XLAPP.Version >= 12 Then
            ' The name parts must match those used for Open. If either form control changed in
            ' between, SaveAs would write a second file instead of replacing the first.
            kohyo_mozi = (Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第十）(" & _
                            提供サービス_実績フォロー.氏名.Text & "_" & _
                            提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            ' The filled workbook goes back to the same file in My Documents.
            XLAPP.ActiveWorkbook.SaveAs(kohyo_mozi)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook now refers to the My Documents copy, so this save writes there.
            XLAPP.ActiveWorkbook.Close(True)
        End If
        ' Alerts are restored whether or not the save branch ran.
        XLAPP.DisplayAlerts = True

        ' Sheets and books go to MRComObject before Quit. The application itself is released only
        ' after Quit.
        MRComObject(XLSHEET1, False)
        ' References go from the innermost object outward: sheet, sheet collection, workbook, then
        ' workbook collection.
        MRComObject(XLSHEETS, False)
        MRComObject(XLBOOK, False)
        MRComObject(XLBOOKS, False)

        ' Quit ends the hidden instance started at the top.
        XLAPP.Quit()

        ' The application reference is passed last, once Excel has quit.
        MRComObject(XLAPP, False)

    End Sub

End Module
