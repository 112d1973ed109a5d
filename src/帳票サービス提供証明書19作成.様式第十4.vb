' Fills the first worksheet of an existing workbook in the user's Documents folder with figures
' from the follow-up form's second grid and from the 様式第十 table, then saves it under the same name
' and closes it. Each number is split into single characters, one per printed box, three columns
' apart and right-aligned so the last digit always lands in the rightmost box of its field. Grid
' row n goes to sheet row 23+n, the table totals go to row 31, and a few cells are blanked at the
' end when they read zero. The workbook is opened, not created, so it must already exist under the
' name built from the form's name and year-month text.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel

Partial Module 帳票サービス提供証明書19作成

    ''' <summary>
    ''' Reads the form's controls directly and needs no arguments; the workbook's name depends on 氏名
    ''' and cbo実施年月, and the query depends on cbo実施年月 and txt整理番号.
    ''' </summary>
    Public Sub 様式第十4()

        Dim Excel As Excel.Application
        Dim oBooks As excel.Workbooks
        Dim oBook As excel.Workbook
        Dim oSheets As Excel.Sheets
        Dim oSheet As Excel.Worksheet
        Dim sPath As String

        ' Excel 準備
        Excel = New Excel.Application()

        ' ブックを開く
        oBooks = Excel.Workbooks

        ' The name is the form's name and year-month text in parentheses; the same string is
        ' rebuilt for SaveAs below, so the two must change together. The third Open argument is
        ' ReadOnly, so False lets the save write back to this file.
        sPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        oBook = oBooks.Open(sPath, , False)
        oSheets = oBook.Worksheets
        ' Interop collections are 1-based, so index 1 is the first worksheet.
        oSheet = oSheets.Item(1)

        ' Keeps the new Excel instance hidden while cells are written.
        Excel.Visible = False

        Excel.Visible = False

        ' The connection stays open for the adapter's Fill below.
        Dim xlConn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        xlConn.Open()

        ' OleDb binds the ? markers by position and ignores the names given to AddWithValue, so
        ' the two parameters must be added in the same order as the markers: year-month first,
        ' then the reference number.
        Dim xlDa As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第十 WHERE 実施年月=? AND 整理番号 =?", xlConn)
        xlDa.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and returns 0 for text that does not start with a number, so a
        ' blank box queries reference number 0.
        xlDa.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        Dim dt9 As New System.Data.DataTable()

        ' Every totals step below reads row 0 of dt9 without checking, so the query must return at
        ' least one row.
        xlDa.Fill(dt9)
        With oSheet
            ' Grid row int maps to sheet row 23+int. Every field in this loop uses the same
            ' right-aligned digit layout, with boxes three columns apart.
            For int As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1

                '★供給単位番号★
                .Cells(23 + int, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(1).Value

                '★サービス提供年月★
                .Cells(23 + int, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(2).Value, 1)
                ' The provided year-month is split into six boxes from column 35 to 50, taking
                ' characters 1 to 6 in order. For "ABCDEF", A goes to 35, B to 38 and so on until
                ' F reaches 50.
                .Cells(23 + int, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(2).Value, 2, 1)
                .Cells(23 + int, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(2).Value, 3, 1)
                .Cells(23 + int, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(2).Value, 4, 1)
                .Cells(23 + int, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(2).Value, 5, 1)
                .Cells(23 + int, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(2).Value, 1)

                '★提供回数★
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value) = 4 Then
                    ' Counts use four boxes, 53 to 62. Shorter values leave the left boxes blank,
                    ' so "12" gives 53 "", 56 "", 59 "1", 62 "2". Values of one character or five
                    ' or more characters match none of the three length branches, and the boxes
                    ' keep whatever the template holds.
                    .Cells(23 + int, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 1)
                    .Cells(23 + int, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 2, 1)
                    .Cells(23 + int, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 3, 1)
                    .Cells(23 + int, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value)) = 3 Then
                    .Cells(23 + int, 53) = ""
                    .Cells(23 + int, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 1)
                    .Cells(23 + int, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 2, 1)
                    .Cells(23 + int, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value)) = 2 Then
                    .Cells(23 + int, 53) = ""
                    .Cells(23 + int, 56) = ""
                    .Cells(23 + int, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 1)
                    .Cells(23 + int, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(3).Value, 1)
                End If

                '★提供時間数★
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(4).Value) Then
                    ' Hours use boxes 65 and 68. A one-character value writes only column 68, so
                    ' column 65 is left as it was rather than cleared.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(4).Value)) = 2 Then
                        .Cells(23 + int, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(4).Value, 1)
                        .Cells(23 + int, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(4).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(4).Value)) = 1 Then
                        .Cells(23 + int, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(4).Value, 1)
                    End If
                Else
                    .Cells(23 + int, 65) = ""
                    .Cells(23 + int, 68) = ""
                End If

                '★サービス単位数★
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value) Then
                    ' Service units use six boxes, 71 to 86, filled from the right. For "12345"
                    ' (length 5), 71 is "", 74 is "1", 77 "2", 80 "3", 83 "4" and 86 "5". In the
                    ' length 6 and length 3 branches, a leading "0" is shown as blank. Lengths 1
                    ' and 7 or more match no branch.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value)) = 6 Then
                        .Cells(23 + int, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1))
                        .Cells(23 + int, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 2, 1)
                        .Cells(23 + int, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 3, 1)
                        .Cells(23 + int, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 4, 1)
                        .Cells(23 + int, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 5, 1)
                        .Cells(23 + int, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value)) = 5 Then
                        .Cells(23 + int, 71) = ""
                        .Cells(23 + int, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1)
                        .Cells(23 + int, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 2, 1)
                        .Cells(23 + int, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 3, 1)
                        .Cells(23 + int, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 4, 1)
                        .Cells(23 + int, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value)) = 4 Then
                        .Cells(23 + int, 71) = ""
                        .Cells(23 + int, 74) = ""
                        .Cells(23 + int, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1)
                        .Cells(23 + int, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 2, 1)
                        .Cells(23 + int, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 3, 1)
                        .Cells(23 + int, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value)) = 3 Then
                        .Cells(23 + int, 71) = ""
                        .Cells(23 + int, 74) = ""
                        .Cells(23 + int, 77) = ""
                        .Cells(23 + int, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1))
                        .Cells(23 + int, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 2, 1)
                        .Cells(23 + int, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value)) = 2 Then
                        .Cells(23 + int, 71) = ""
                        .Cells(23 + int, 74) = ""
                        .Cells(23 + int, 77) = ""
                        .Cells(23 + int, 80) = ""
                        .Cells(23 + int, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1)
                        .Cells(23 + int, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(5).Value, 1)
                    End If
                Else
                    ' A null value blanks all six boxes, so no template content shows through for
                    ' that row.
                    .Cells(23 + int, 71) = ""
                    .Cells(23 + int, 74) = ""
                    .Cells(23 + int, 77) = ""
                    .Cells(23 + int, 80) = ""
                    .Cells(23 + int, 83) = ""
                    .Cells(23 + int, 86) = ""
                End If

                '★公費対象単位数★
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(6).Value) Then
                    ' Publicly funded units use two boxes, 89 and 92. A one-character value blanks
                    ' 89 and puts the digit in 92.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(6).Value)) = 2 Then
                        .Cells(23 + int, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(6).Value, 1)
                        .Cells(23 + int, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(6).Value)) = 1 Then
                        .Cells(23 + int, 89) = ""
                        .Cells(23 + int, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(23 + int, 89) = ""
                    .Cells(23 + int, 92) = ""
                End If

                '★公費対象外工賃等★
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value) Then
                    ' Non-covered charges use five boxes, 95 to 107, filled from the right. In the
                    ' one-character case only a nonzero digit is printed. "7" puts "7" in 107,
                    ' while "0" leaves every box blank.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value)) = 5 Then
                        .Cells(23 + int, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1)
                        .Cells(23 + int, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 2, 1)
                        .Cells(23 + int, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 3, 1)
                        .Cells(23 + int, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 4, 1)
                        .Cells(23 + int, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value)) = 4 Then
                        .Cells(23 + int, 95) = ""
                        .Cells(23 + int, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1)
                        .Cells(23 + int, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 2, 1)
                        .Cells(23 + int, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 3, 1)
                        .Cells(23 + int, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value)) = 3 Then
                        .Cells(23 + int, 95) = ""
                        .Cells(23 + int, 98) = ""
                        .Cells(23 + int, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1)
                        .Cells(23 + int, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 2, 1)
                        .Cells(23 + int, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value)) = 2 Then
                        .Cells(23 + int, 95) = ""
                        .Cells(23 + int, 98) = ""
                        .Cells(23 + int, 101) = ""
                        .Cells(23 + int, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1)
                        .Cells(23 + int, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value)) = 1 Then
                        .Cells(23 + int, 95) = ""
                        .Cells(23 + int, 98) = ""
                        .Cells(23 + int, 101) = ""
                        .Cells(23 + int, 104) = ""
                        .Cells(23 + int, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(7).Value, 1))
                    End If
                Else
                    .Cells(23 + int, 95) = ""
                    .Cells(23 + int, 98) = ""
                    .Cells(23 + int, 101) = ""
                    .Cells(23 + int, 104) = ""
                    .Cells(23 + int, 107) = ""
                End If

                '★請求額＆自己負担額★
                .Cells(23 + int, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(int).Cells(10).Value)

            Next int

            'サービス単位数の入力　合計は数値によって入手してしまうため，表示桁数にかかわらず
            '0である場合でも0は必ず表示されるはず．
            .Cells(31, 71) = IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 6, Left(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 1), "")
            ' The totals row uses the same right-aligned layout, chosen by length through nested
            ' IIf. For "1234", 71 and 74 are "", 77 "1", 80 "2", 83 "3" and 86 "4". IIf evaluates
            ' every branch, but Mid and Left on a short string return shorter or empty text rather
            ' than failing.
            .Cells(31, 74) = IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 6, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 2, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 5, Left(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 1), ""))
            .Cells(31, 77) = IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 6, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 3, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 5, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 2, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 4, Left(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 1), "")))
            .Cells(31, 80) = IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 6, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 4, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 5, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 3, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 4, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 2, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 3, Left(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 1), ""))))
            .Cells(31, 83) = IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 6, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 5, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 5, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 4, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 4, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 3, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 3, Mid(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 2, 1), IIf(Len(dt9.AsEnumerable()(0)("サービス単位数合計").ToString()) = 2, Left(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 1), "")))))
            ' The last box always takes the final character, so a one-digit total such as "0"
            ' appears only in column 86.
            .Cells(31, 86) = Right(dt9.AsEnumerable()(0)("サービス単位数合計").ToString(), 1)

            '公費対象単位数
            If Not IsDBNull(dt9.AsEnumerable()(0)("公費対象単位数合計")) Then
                '公費負担がある場合

                .Cells(31, 95) = IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 5, Left(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 1), "")
                ' The publicly funded total uses five boxes, 95 to 107, with the same
                ' length-driven layout. When the column is null, none of row 31's boxes for this
                ' field are written.
                .Cells(31, 98) = IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 5, Mid(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 2, 1), IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 4, Left(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 1), ""))
                .Cells(31, 101) = IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 5, Mid(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 3, 1), IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 4, Mid(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 2, 1), IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 3, Left(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 1), "")))
                .Cells(31, 104) = IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 5, Mid(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 4, 1), IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 4, Mid(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 3, 1), IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 3, Mid(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 2, 1), IIf(Len(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 2, Left(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 1), ""))))
                ' The last box is blank only when the whole total is numerically zero. "0" gives
                ' "", but "120" gives "0" because CDbl of 120 is not zero.
                .Cells(31, 107) = IIf(CDbl(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString()) = 0, "", Right(dt9.AsEnumerable()(0)("公費対象単位数合計").ToString(), 1))
            End If

            ' Writes the fixed value 1 into two cells of row 58 whatever the data holds.
            .Cells(58, 115) = 1
            .Cells(58, 130) = 1

            ' The test reads a value already in the sheet, not in dt9. When it is positive, the
            ' rate is printed in three boxes five columns apart, 115, 120 and 125, right-aligned.
            ' Otherwise those boxes are cleared.
            If .Cells(43, 140).Value > 0 Then
                ' Val of a null column's text is 0, and assigning the Double to an Integer rounds
                ' it. For 90, Len is 2, so 115 is "", 120 is "9" and 125 is "0". For 100 the boxes
                ' read 1, 0, 0.
                Dim hiku As Integer = Val(dt9.AsEnumerable()(0)("公費1給付率").ToString().ToString())
                .Cells(45, 115) = IIf(Len(CStr(hiku)) = 3, Left(hiku, 1), "")
                .Cells(45, 120) = IIf(Len(CStr(hiku)) = 3, Mid(hiku, 2, 1), IIf(Len(CStr(hiku)) = 2, Left(hiku, 1), ""))
                .Cells(45, 125) = Right(hiku, 1)
            Else
                .Cells(45, 115) = ""
                .Cells(45, 120) = ""
                .Cells(45, 125) = ""
            End If

            ' These checks read cells that were written above or are computed in the sheet, so
            ' they must run after the loop and the totals.
            If IsDBNull(.Cells(23, 107).Value) And .Cells(23, 92).Value = 0 Then
                .Cells(23, 92) = ""
            End If
            If IsDBNull(.Cells(43, 80).Value) And .Cells(47, 80).Value = 0 Then
                .Cells(47, 80) = ""
            End If

            ' Rows 35 to 39 of column 48 are checked one by one, and any that reads zero is
            ' replaced with an empty string so no 0 is printed.
            For int As Integer = 0 To 4
                If .Cells(35 + int, 48).Value = 0 Then
                    .Cells(35 + int, 48) = ""
                End If
            Next int
            ' Cell 36,56 gets the same zero-to-blank treatment.
            If .Cells(36, 56).Value = 0 Then
                .Cells(36, 56) = ""
            End If

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 100

        End With

        ' Suppresses Excel's prompt when SaveAs replaces the file that was opened. Alerts are
        ' switched back on after the save.
        Excel.DisplayAlerts = False
        ' Saving and closing happen only on version 12 or later. On older versions the workbook
        ' stays open until Quit.
        If Excel.Version >= 12 Then

            Dim strPath As String

            ' The file name matches the name it was opened under, in the user's Documents folder.
            strPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供証明書19(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' The new instance has opened only this one workbook, so ActiveWorkbook is the book
            ' from Open. Its path is the same as the one it was opened from.
            Excel.ActiveWorkbook.SaveAs(strPath)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) asks Excel to save changes; nothing has changed since SaveAs.
            Excel.ActiveWorkbook.Close(True)

        End If
        Excel.DisplayAlerts = True

        ' References are handed to MRComObject from the innermost object outward: sheet, sheets
        ' collection, workbook, then workbooks collection.
        MRComObject(oSheet, False)
        MRComObject(oSheets, False)
        MRComObject(oBook, False)
        MRComObject(oBooks, False)
        ' Quit uses the application reference, so it must run before that reference is passed to
        ' MRComObject.
        Excel.Quit()
        MRComObject(Excel, False)

    End Sub

End Module
