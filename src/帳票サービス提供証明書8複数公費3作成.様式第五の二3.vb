' Fills a digit-per-cell form in an existing Excel workbook with amounts from one database record,
' then saves the workbook back to its own Documents path. The recipient name, month and reference
' number typed on 提供サービス_実績フォロー drive the run: name and month build the workbook file name, and
' month and number pick the record in 様式第五. Only the first returned row is read, and every value
' is written into three blocks on the first worksheet, 62 rows apart. The Excel instance stays
' hidden throughout and is quit in the Finally block whether the fill succeeds or not.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
''' <summary>
''' Holds only the routine below; as a Module member it is shared and is called without creating an
''' instance.
''' </summary>
Module 帳票サービス提供証明書8複数公費3作成
    ''' <summary>
    ''' Takes no arguments and returns nothing; all input comes from controls on 提供サービス_実績フォロー, so
    ''' that form must hold the name, month and number before this runs. An exception raised inside
    ''' the Try still reaches the caller, after the Finally block has quit Excel.
    ''' </summary>
    Sub 様式第五の二3()

        Dim oExcel As Excel.Application
        Dim oBooks As Excel.Workbooks
        Dim oBook As Excel.Workbook
        Dim MySheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        ' ds is a DataTable; Fill loads the matching rows of 様式第五 into it, and every later read
        ' uses its first row through ds(0).
        Dim ds As DataTable

        ' The instance is created before Try so the Finally block can refer to it; any later
        ' failure, such as a missing workbook file or a database error, still passes through Quit.
        oExcel = New Excel.Application
        Try
        ' A new automation instance starts with no workbooks open, so the workbook opened next
        ' becomes the ActiveWorkbook that the save step uses.
        oBooks = oExcel.Workbooks

        ' The workbook is opened from Documents under a name built from the recipient name
        ' and the month. The same name is reused for the copy saved to Documents. The third
        ' argument opens it writable rather than read-only.
        oBook = oBooks.Open(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書8複数公費1(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx", , False)
        ' Worksheets(1) is the first sheet by position, whatever its name; every cell write inside
        ' the With block goes to it.
        MySheet = oBook.Worksheets(1)

        ' Keeping the instance hidden lets the cell writes and the save run without showing a
        ' window; alert handling is set separately before the save.
        oExcel.Visible = False

        oExcel.Visible = False
        ' The database is an Access file at a fixed path, opened through the Jet 4.0 OLE DB
        ' provider, which exists only as a 32-bit component, so the process must run as 32-bit for
        ' Open to succeed.
        cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()

        ' OleDb binds parameters by position, so the single ? takes the month added below. The
        ' reference number is written into the SQL text through Val, which reads leading digits
        ' and returns 0 when there are none: "123" gives 整理番号 =123, "12a" gives =12 and an empty
        ' box gives =0.
        da = New OleDbDataAdapter("SELECT * FROM 様式第五 WHERE 実施年月=? AND 整理番号 =" & (Val(My.Forms.提供サービス_実績フォロー.txt整理番号.Text)), cn)
        ' The name passed here is only a label; the value fills the ? by position. It is the same
        ' combo box text used in the workbook file name, so the record and the workbook refer to
        ' the same month.
        da.SelectCommand.Parameters.AddWithValue("実施年月", My.Forms.提供サービス_実績フォロー.cbo実施年月.Text)

        ds = New DataTable
        ' Fill loads every matching row, but only row 0 is read afterwards, so if several rows
        ' share the month and number, the rest are ignored.
        da.Fill(ds)
        ' The connection is closed as soon as the data is in memory; everything after this works
        ' only on the DataTable and the worksheet.
        cn.Close()

        ' Rows are given as a base row plus 62 × (lngCNT − 1), so each value lands at row r, r +
        ' 62 and r + 124; for example 保険分1 goes to rows 53, 115 and 177.
        With MySheet

            ' First pass over the three blocks: the four 保険分 rows and their zero clearing. Only
            ' the row offset depends on lngCNT, so each block receives identical content.
            For lngCNT = 1 To 3

                ' Each amount is spread right-aligned, one digit per cell, over six columns three
                ' apart (91, 94, 97, 100, 103, 106). For 12345 the text has length 5, so column 91
                ' gets "", 94 gets "1", 97 "2", 100 "3", 103 "4" and 106 "5". A null column leaves
                ' the six cells as they already are in the workbook.
                If Not IsDBNull(ds(0)("保険分1")) Then
                    ' Each column's nested IIf picks a character by text length: column 91 is
                    ' filled only for six characters, column 94 for six or five, down to column
                    ' 103, which takes a character for lengths two to six. IIf evaluates every
                    ' branch, but Left and Mid return shorter or empty strings on short text
                    ' instead of failing.
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 91) = IIf(Len(ds(0)("保険分1").ToString) = 6, Left(ds(0)("保険分1").ToString, 1), "")
                    ' Column 94 takes the second character of a six-character value or the first
                    ' of a five-character one, so the rightmost character always lands in column
                    ' 106 and each column keeps a fixed place value.
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 94) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Left(ds(0)("保険分1").ToString, 1), ""))
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 97) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Left(ds(0)("保険分1").ToString, 1), "")))
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 100) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 4, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 3, Left(ds(0)("保険分1").ToString, 1), ""))))
                    ' For a one-digit value every nested IIf falls through to "", so only the
                    ' units cell gets a digit. Text longer than six characters matches no length
                    ' test either, leaving columns 91 to 103 empty and only its last character
                    ' shown.
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 103) = IIf(Len(ds(0)("保険分1").ToString) = 6, Mid(ds(0)("保険分1").ToString, 5, 1), IIf(Len(ds(0)("保険分1").ToString) = 5, Mid(ds(0)("保険分1").ToString, 4, 1), IIf(Len(ds(0)("保険分1").ToString) = 4, Mid(ds(0)("保険分1").ToString, 3, 1), IIf(Len(ds(0)("保険分1").ToString) = 3, Mid(ds(0)("保険分1").ToString, 2, 1), IIf(Len(ds(0)("保険分1").ToString) = 2, Left(ds(0)("保険分1").ToString, 1), "")))))
                    ' The text is compared with 0 as a number, so a stored 0 leaves the units cell
                    ' empty instead of printing "0"; any other value, such as 7, prints its last
                    ' digit.
                    .Cells(53 + (62 * (lngCNT - 1)), 106) = IIf(ds(0)("保険分1").ToString = 0, "", Right(ds(0)("保険分1").ToString, 1))

                End If
                ' Same layout as 保険分1, one row lower (row 54 in the first block); 保険分3 and 保険分4
                ' follow on rows 55 and 56.
                If Not IsDBNull(ds(0)("保険分2")) Then
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 91) = IIf(Len(ds(0)("保険分2").ToString) = 6, Left(ds(0)("保険分2").ToString, 1), "")
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 94) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Left(ds(0)("保険分2").ToString, 1), ""))
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 97) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Left(ds(0)("保険分2").ToString, 1), "")))
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 100) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 4, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 3, Left(ds(0)("保険分2").ToString, 1), ""))))
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 103) = IIf(Len(ds(0)("保険分2").ToString) = 6, Mid(ds(0)("保険分2").ToString, 5, 1), IIf(Len(ds(0)("保険分2").ToString) = 5, Mid(ds(0)("保険分2").ToString, 4, 1), IIf(Len(ds(0)("保険分2").ToString) = 4, Mid(ds(0)("保険分2").ToString, 3, 1), IIf(Len(ds(0)("保険分2").ToString) = 3, Mid(ds(0)("保険分2").ToString, 2, 1), IIf(Len(ds(0)("保険分2").ToString) = 2, Left(ds(0)("保険分2").ToString, 1), "")))))
                    .Cells(54 + (62 * (lngCNT - 1)), 106) = IIf(ds(0)("保険分2").ToString = 0, "", Right(ds(0)("保険分2").ToString, 1))

                End If
                If Not IsDBNull(ds(0)("保険分3")) Then
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 91) = IIf(Len(ds(0)("保険分3").ToString) = 6, Left(ds(0)("保険分3").ToString, 1), "")
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 94) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Left(ds(0)("保険分3").ToString, 1), ""))
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 97) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Left(ds(0)("保険分3").ToString, 1), "")))
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 100) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 4, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 3, Left(ds(0)("保険分3").ToString, 1), ""))))
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 103) = IIf(Len(ds(0)("保険分3").ToString) = 6, Mid(ds(0)("保険分3").ToString, 5, 1), IIf(Len(ds(0)("保険分3").ToString) = 5, Mid(ds(0)("保険分3").ToString, 4, 1), IIf(Len(ds(0)("保険分3").ToString) = 4, Mid(ds(0)("保険分3").ToString, 3, 1), IIf(Len(ds(0)("保険分3").ToString) = 3, Mid(ds(0)("保険分3").ToString, 2, 1), IIf(Len(ds(0)("保険分3").ToString) = 2, Left(ds(0)("保険分3").ToString, 1), "")))))
                    .Cells(55 + (62 * (lngCNT - 1)), 106) = IIf(ds(0)("保険分3").ToString = 0, "", Right(ds(0)("保険分3").ToString, 1))

                End If
                If Not IsDBNull(ds(0)("保険分4")) Then
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 91) = IIf(Len(ds(0)("保険分4").ToString) = 6, Left(ds(0)("保険分4").ToString, 1), "")
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 94) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Left(ds(0)("保険分4").ToString, 1), ""))
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 97) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Left(ds(0)("保険分4").ToString, 1), "")))
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 100) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 4, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 3, Left(ds(0)("保険分4").ToString, 1), ""))))
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 103) = IIf(Len(ds(0)("保険分4").ToString) = 6, Mid(ds(0)("保険分4").ToString, 5, 1), IIf(Len(ds(0)("保険分4").ToString) = 5, Mid(ds(0)("保険分4").ToString, 4, 1), IIf(Len(ds(0)("保険分4").ToString) = 4, Mid(ds(0)("保険分4").ToString, 3, 1), IIf(Len(ds(0)("保険分4").ToString) = 3, Mid(ds(0)("保険分4").ToString, 2, 1), IIf(Len(ds(0)("保険分4").ToString) = 2, Left(ds(0)("保険分4").ToString, 1), "")))))
                    ' The units cell here uses the (42 + 14) form of the other columns; it is
                    ' still row 56, so all six cells share one row.
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 106) = IIf(ds(0)("保険分4").ToString = 0, "", Right(ds(0)("保険分4").ToString, 1))

                End If
                ' After the four rows are written, any value whose text starts with "0" has all
                ' six of its cells set to empty, so a stored 0 ends as a fully blank row. AndAlso
                ' skips the test for null values, which the digit step also skipped, leaving those
                ' cells untouched.
                If Not IsDBNull(ds(0)("保険分1")) AndAlso Left(ds(0)("保険分1").ToString, 1) = 0 Then
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 91) = ""
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 94) = ""
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 97) = ""
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 100) = ""
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 103) = ""
                    .Cells((39 + 14) + (62 * (lngCNT - 1)), 106) = ""

                End If
                ' The same clearing repeats for 保険分2, 保険分3 and 保険分4 on rows 54, 55 and 56 of each
                ' block, matching the rows their digits went to.
                If Not IsDBNull(ds(0)("保険分2")) AndAlso Left(ds(0)("保険分2").ToString, 1) = 0 Then
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 91) = ""
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 94) = ""
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 97) = ""
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 100) = ""
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 103) = ""
                    .Cells((40 + 14) + (62 * (lngCNT - 1)), 106) = ""

                End If
                If Not IsDBNull(ds(0)("保険分3")) AndAlso Left(ds(0)("保険分3").ToString, 1) = 0 Then
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 91) = ""
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 94) = ""
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 97) = ""
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 100) = ""
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 103) = ""
                    .Cells((41 + 14) + (62 * (lngCNT - 1)), 106) = ""

                End If
                If Not IsDBNull(ds(0)("保険分4")) AndAlso Left(ds(0)("保険分4").ToString, 1) = 0 Then
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 91) = ""
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 94) = ""
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 97) = ""
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 100) = ""
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 103) = ""
                    .Cells((42 + 14) + (62 * (lngCNT - 1)), 106) = ""

                End If
            Next

            ' Second pass over the same three blocks writes the remaining fields in several
            ' layouts: six-digit amounts over columns five apart (85 to 110 for 保険分, 115 to 140
            ' for 公費分) on rows 46, 49 and 50; a three-cell rate on row 48; five-digit amounts over
            ' columns 130 to 142 on rows 53 to 57; and six-digit totals on rows 57 and 58.
            For lngCNT = 1 To 3

                If Not IsDBNull(ds(0)("保険分特定治療給付単位数").ToString) Then
                    ' Same right-aligned split as the first pass, over columns 85, 90, 95, 100,
                    ' 105 and 110. For 1234 the length is 4: 85 and 90 stay empty, 95 gets "1",
                    ' 100 "2", 105 "3" and 110 "4".
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 85) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), "")
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 90) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Mid(ds(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 5, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), ""))
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 95) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Mid(ds(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 5, Mid(ds(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 4, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), "")))
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 100) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Mid(ds(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 5, Mid(ds(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 4, Mid(ds(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 3, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), ""))))
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 105) = IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 6, Mid(ds(0)("保険分特定治療給付単位数").ToString, 5, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 5, Mid(ds(0)("保険分特定治療給付単位数").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 4, Mid(ds(0)("保険分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 3, Mid(ds(0)("保険分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療給付単位数").ToString) = 2, Left(ds(0)("保険分特定治療給付単位数").ToString, 1), "")))))
                    ' This units cell has no zero test, so a stored 0 prints as "0", unlike the
                    ' 保険分1 to 保険分4 rows; no clearing step follows these rows.
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 110) = Right(ds(0)("保険分特定治療給付単位数").ToString, 1)
                End If
                ' The rate is written into three cells on row 48 (columns 85, 90 and 95), and each
                ' test compares its text as a number.
                If Not IsDBNull(ds(0)("保険分特定治療給付率")) Then
                    ' Column 85 holds the hundreds digit, which can only be 1, so it is filled
                    ' only when the rate equals 100.
                    .Cells(32 + 16 + (62 * (lngCNT - 1)), 85) = IIf(ds(0)("保険分特定治療給付率").ToString = 100, 1, "")
                    ' Column 90 is empty for 0, the first character for rates below 100 and 0
                    ' otherwise: 90 gives "9" and 100 gives 0.
                    .Cells(32 + 16 + (62 * (lngCNT - 1)), 90) = IIf(ds(0)("保険分特定治療給付率").ToString = 0, "", IIf(ds(0)("保険分特定治療給付率").ToString < 100, Left(ds(0)("保険分特定治療給付率").ToString, 1), 0))
                    ' Column 95 is the last character unless the rate is 0, so 90 prints as "",
                    ' "9", "0" and 100 as 1, 0, "0" across the three cells, while 0 leaves all
                    ' three empty.
                    .Cells(32 + 16 + (62 * (lngCNT - 1)), 95) = IIf(ds(0)("保険分特定治療給付率").ToString = 0, "", Right(ds(0)("保険分特定治療給付率").ToString, 1))
                End If
                ' The requested amount goes on row 49 with the same six-column split as row 46.
                If Not IsDBNull(ds(0)("保険分特定治療請求額").ToString) Then
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 85) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Left(ds(0)("保険分特定治療請求額").ToString, 1), "")
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 90) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Mid(ds(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 5, Left(ds(0)("保険分特定治療請求額").ToString, 1), ""))
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 95) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Mid(ds(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 5, Mid(ds(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 4, Left(ds(0)("保険分特定治療請求額").ToString, 1), "")))
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 100) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Mid(ds(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 5, Mid(ds(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 4, Mid(ds(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 3, Left(ds(0)("保険分特定治療請求額").ToString, 1), ""))))
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 105) = IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 6, Mid(ds(0)("保険分特定治療請求額").ToString, 5, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 5, Mid(ds(0)("保険分特定治療請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 4, Mid(ds(0)("保険分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 3, Mid(ds(0)("保険分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療請求額").ToString) = 2, Left(ds(0)("保険分特定治療請求額").ToString, 1), "")))))
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 110) = Right(ds(0)("保険分特定治療請求額").ToString, 1)
                End If
                ' The user charge goes on row 50 with the same six-column split.
                If Not IsDBNull(ds(0)("保険分特定治療利用者負担額").ToString) Then
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 85) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 90) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 95) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 100) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 3, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 105) = IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 5, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 3, Mid(ds(0)("保険分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("保険分特定治療利用者負担額").ToString) = 2, Left(ds(0)("保険分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 110) = Right(ds(0)("保険分特定治療利用者負担額").ToString, 1)
                End If
                ' The 公費分 fields use the same rows but columns 115 to 140, five apart, so each 保険分
                ' field and its 公費分 counterpart sit side by side on one row.
                If Not IsDBNull(ds(0)("公費分特定治療給付単位数").ToString) Then
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 115) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), "")
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 120) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Mid(ds(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 5, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), ""))
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 125) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Mid(ds(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 5, Mid(ds(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 4, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), "")))
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 130) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Mid(ds(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 5, Mid(ds(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 4, Mid(ds(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 3, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), ""))))
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 135) = IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 6, Mid(ds(0)("公費分特定治療給付単位数").ToString, 5, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 5, Mid(ds(0)("公費分特定治療給付単位数").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 4, Mid(ds(0)("公費分特定治療給付単位数").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 3, Mid(ds(0)("公費分特定治療給付単位数").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療給付単位数").ToString) = 2, Left(ds(0)("公費分特定治療給付単位数").ToString, 1), "")))))
                    .Cells(30 + 16 + (62 * (lngCNT - 1)), 140) = Right(ds(0)("公費分特定治療給付単位数").ToString, 1)
                End If
                ' The 公費分 rate fills columns 115, 120 and 125 on row 48, with different branches
                ' from the 保険分 rate for zero.
                If Not IsDBNull(ds(0)("公費分特定治療給付率")) Then
                    .Cells(32 + 16 + (62 * (lngCNT - 1)), 115) = IIf(ds(0)("公費分特定治療給付率").ToString = 100, 1, "")
                    ' Column 120 is 0 for 100, the first character below 100 and empty above 100.
                    ' With no zero test first, a rate of 0 falls into the below-100 branch and
                    ' prints "0".
                    .Cells(32 + 16 + (62 * (lngCNT - 1)), 120) = IIf(ds(0)("公費分特定治療給付率").ToString = 100, 0, IIf(ds(0)("公費分特定治療給付率").ToString < 100, Left(ds(0)("公費分特定治療給付率").ToString, 1), ""))
                    ' Column 125 gets the last character with no zero test, so a rate of 0 prints
                    ' "0" here where the 保険分 rate leaves the cell empty; 90 and 100 both give "0".
                    .Cells(32 + 16 + (62 * (lngCNT - 1)), 125) = Right(ds(0)("公費分特定治療給付率").ToString, 1)
                End If
                ' The 公費分 requested amount goes on row 49, next to the 保険分 one.
                If Not IsDBNull(ds(0)("公費分特定治療請求額").ToString) Then
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 115) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Left(ds(0)("公費分特定治療請求額").ToString, 1), "")
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 120) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Mid(ds(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 5, Left(ds(0)("公費分特定治療請求額").ToString, 1), ""))
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 125) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Mid(ds(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 5, Mid(ds(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 4, Left(ds(0)("公費分特定治療請求額").ToString, 1), "")))
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 130) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Mid(ds(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 5, Mid(ds(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 4, Mid(ds(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 3, Left(ds(0)("公費分特定治療請求額").ToString, 1), ""))))
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 135) = IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 6, Mid(ds(0)("公費分特定治療請求額").ToString, 5, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 5, Mid(ds(0)("公費分特定治療請求額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 4, Mid(ds(0)("公費分特定治療請求額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 3, Mid(ds(0)("公費分特定治療請求額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療請求額").ToString) = 2, Left(ds(0)("公費分特定治療請求額").ToString, 1), "")))))
                    .Cells(33 + 16 + (62 * (lngCNT - 1)), 140) = Right(ds(0)("公費分特定治療請求額").ToString, 1)
                End If
                ' The 公費分 user charge goes on row 50, next to the 保険分 one.
                If Not IsDBNull(ds(0)("公費分特定治療利用者負担額").ToString) Then
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 115) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 120) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), ""))
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 125) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")))
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 130) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 3, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), ""))))
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 135) = IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 6, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 5, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 5, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 4, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 4, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 3, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 3, Mid(ds(0)("公費分特定治療利用者負担額").ToString, 2, 1), IIf(Len(ds(0)("公費分特定治療利用者負担額").ToString) = 2, Left(ds(0)("公費分特定治療利用者負担額").ToString, 1), "")))))
                    .Cells(34 + 16 + (62 * (lngCNT - 1)), 140) = Right(ds(0)("公費分特定治療利用者負担額").ToString, 1)
                End If

                ' 利用者負担額1 to 利用者負担額4 are five-digit amounts on rows 53 to 56, split over columns
                ' 130, 133, 136, 139 and 142. For 4500 the length is 4: 130 is empty, 133 gets
                ' "4", 136 "5", 139 "0" and 142 "0".
                If Not IsDBNull(ds(0)("利用者負担額1")) Then
                    .Cells(37 + 16 + (62 * (lngCNT - 1)), 130) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Left(ds(0)("利用者負担額1").ToString, 1), "")
                    .Cells(37 + 16 + (62 * (lngCNT - 1)), 133) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Left(ds(0)("利用者負担額1").ToString, 1), ""))
                    .Cells(37 + 16 + (62 * (lngCNT - 1)), 136) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 3, Left(ds(0)("利用者負担額1").ToString, 1), "")))
                    .Cells(37 + 16 + (62 * (lngCNT - 1)), 139) = IIf(Len(ds(0)("利用者負担額1").ToString) = 5, Mid(ds(0)("利用者負担額1").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 4, Mid(ds(0)("利用者負担額1").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 3, Mid(ds(0)("利用者負担額1").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額1").ToString) = 2, Left(ds(0)("利用者負担額1").ToString, 1), ""))))
                    ' These rows share rows 53 to 56 with 保険分1 to 保険分4 but use columns 130 to 142,
                    ' so the two passes never write the same cell. A stored 0 leaves the units
                    ' cell empty, and no clearing step follows these rows.
                    .Cells(53 + (62 * (lngCNT - 1)), 142) = IIf(ds(0)("利用者負担額1").ToString = 0, "", Right(ds(0)("利用者負担額1").ToString, 1))

                End If
                If Not IsDBNull(ds(0)("利用者負担額2")) Then
                    .Cells(38 + 16 + (62 * (lngCNT - 1)), 130) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Left(ds(0)("利用者負担額2").ToString, 1), "")
                    .Cells(38 + 16 + (62 * (lngCNT - 1)), 133) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Left(ds(0)("利用者負担額2").ToString, 1), ""))
                    .Cells(38 + 16 + (62 * (lngCNT - 1)), 136) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 3, Left(ds(0)("利用者負担額2").ToString, 1), "")))
                    .Cells(38 + 16 + (62 * (lngCNT - 1)), 139) = IIf(Len(ds(0)("利用者負担額2").ToString) = 5, Mid(ds(0)("利用者負担額2").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 4, Mid(ds(0)("利用者負担額2").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 3, Mid(ds(0)("利用者負担額2").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額2").ToString) = 2, Left(ds(0)("利用者負担額2").ToString, 1), ""))))
                    .Cells(54 + (62 * (lngCNT - 1)), 142) = IIf(ds(0)("利用者負担額2").ToString = 0, "", Right(ds(0)("利用者負担額2").ToString, 1))

                End If
                If Not IsDBNull(ds(0)("利用者負担額3")) Then
                    .Cells(39 + 16 + (62 * (lngCNT - 1)), 130) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Left(ds(0)("利用者負担額3").ToString, 1), "")
                    .Cells(39 + 16 + (62 * (lngCNT - 1)), 133) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Left(ds(0)("利用者負担額3").ToString, 1), ""))
                    .Cells(39 + 16 + (62 * (lngCNT - 1)), 136) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 3, Left(ds(0)("利用者負担額3").ToString, 1), "")))
                    .Cells(39 + 16 + (62 * (lngCNT - 1)), 139) = IIf(Len(ds(0)("利用者負担額3").ToString) = 5, Mid(ds(0)("利用者負担額3").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 4, Mid(ds(0)("利用者負担額3").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 3, Mid(ds(0)("利用者負担額3").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額3").ToString) = 2, Left(ds(0)("利用者負担額3").ToString, 1), ""))))
                    .Cells(55 + (62 * (lngCNT - 1)), 142) = IIf(ds(0)("利用者負担額3").ToString = 0, "", Right(ds(0)("利用者負担額3").ToString, 1))

                End If
                If Not IsDBNull(ds(0)("利用者負担額4")) Then
                    .Cells(40 + 16 + (62 * (lngCNT - 1)), 130) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Left(ds(0)("利用者負担額4").ToString, 1), "")
                    .Cells(40 + 16 + (62 * (lngCNT - 1)), 133) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Left(ds(0)("利用者負担額4").ToString, 1), ""))
                    .Cells(40 + 16 + (62 * (lngCNT - 1)), 136) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 3, Left(ds(0)("利用者負担額4").ToString, 1), "")))
                    .Cells(40 + 16 + (62 * (lngCNT - 1)), 139) = IIf(Len(ds(0)("利用者負担額4").ToString) = 5, Mid(ds(0)("利用者負担額4").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 4, Mid(ds(0)("利用者負担額4").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 3, Mid(ds(0)("利用者負担額4").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額4").ToString) = 2, Left(ds(0)("利用者負担額4").ToString, 1), ""))))
                    ' The units cell is addressed with the (40 + 16) form; it is row 56, the same
                    ' row as the other four cells of 利用者負担額4.
                    .Cells(40 + 16 + (62 * (lngCNT - 1)), 142) = IIf(ds(0)("利用者負担額4").ToString = 0, "", Right(ds(0)("利用者負担額4").ToString, 1))

                End If

                ' 費用額合計 goes on row 57 over columns 73, 76, 79, 82, 85 and 88, left of the
                ' 利用者負担額合計 cells on the same row. For 123456 each cell gets one digit, from 73 =
                ' "1" to 88 = "6".
                If Not IsDBNull(ds(0)("費用額合計")) Then
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 73) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Left(ds(0)("費用額合計").ToString, 1), "")
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 76) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Left(ds(0)("費用額合計").ToString, 1), ""))
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 79) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Left(ds(0)("費用額合計").ToString, 1), "")))
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 82) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 4, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 3, Left(ds(0)("費用額合計").ToString, 1), ""))))
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 85) = IIf(Len(ds(0)("費用額合計").ToString) = 6, Mid(ds(0)("費用額合計").ToString, 5, 1), IIf(Len(ds(0)("費用額合計").ToString) = 5, Mid(ds(0)("費用額合計").ToString, 4, 1), IIf(Len(ds(0)("費用額合計").ToString) = 4, Mid(ds(0)("費用額合計").ToString, 3, 1), IIf(Len(ds(0)("費用額合計").ToString) = 3, Mid(ds(0)("費用額合計").ToString, 2, 1), IIf(Len(ds(0)("費用額合計").ToString) = 2, Left(ds(0)("費用額合計").ToString, 1), "")))))
                    ' A stored 0 leaves column 88 empty; the clearing step below then empties the
                    ' other five too.
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 88) = IIf(ds(0)("費用額合計").ToString = 0, "", Right(ds(0)("費用額合計").ToString, 1))

                End If
                ' As in the first pass, a total whose text starts with "0" has all six cells
                ' cleared, so a zero total leaves the whole row segment blank.
                If Not IsDBNull(ds(0)("費用額合計")) AndAlso Left(ds(0)("費用額合計").ToString, 1) = 0 Then
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 73) = ""
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 76) = ""
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 79) = ""
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 82) = ""
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 85) = ""
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 88) = ""

                End If
                ' 利用者負担額合計 uses the five-column layout of 利用者負担額1 to 4, one row below them on row
                ' 57; the zero test on its units cell is its only zero handling.
                If Not IsDBNull(ds(0)("利用者負担額合計")) Then
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 130) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Left(ds(0)("利用者負担額合計").ToString, 1), "")
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 133) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Left(ds(0)("利用者負担額合計").ToString, 1), ""))
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 136) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 3, Left(ds(0)("利用者負担額合計").ToString, 1), "")))
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 139) = IIf(Len(ds(0)("利用者負担額合計").ToString) = 5, Mid(ds(0)("利用者負担額合計").ToString, 4, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 4, Mid(ds(0)("利用者負担額合計").ToString, 3, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 3, Mid(ds(0)("利用者負担額合計").ToString, 2, 1), IIf(Len(ds(0)("利用者負担額合計").ToString) = 2, Left(ds(0)("利用者負担額合計").ToString, 1), ""))))
                    .Cells(42 + 15 + (62 * (lngCNT - 1)), 142) = IIf(ds(0)("利用者負担額合計").ToString = 0, "", Right(ds(0)("利用者負担額合計").ToString, 1))

                End If
                ' 保険分請求額 goes on row 58 under the 保険分 digit columns 91 to 106, and the same
                ' leading-zero clearing follows.
                If Not IsDBNull(ds(0)("保険分請求額")) Then
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 91) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Left(ds(0)("保険分請求額").ToString, 1), "")
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 94) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Left(ds(0)("保険分請求額").ToString, 1), ""))
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 97) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Left(ds(0)("保険分請求額").ToString, 1), "")))
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 100) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 3, Left(ds(0)("保険分請求額").ToString, 1), ""))))
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 103) = IIf(Len(ds(0)("保険分請求額").ToString) = 6, Mid(ds(0)("保険分請求額").ToString, 5, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 5, Mid(ds(0)("保険分請求額").ToString, 4, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 4, Mid(ds(0)("保険分請求額").ToString, 3, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 3, Mid(ds(0)("保険分請求額").ToString, 2, 1), IIf(Len(ds(0)("保険分請求額").ToString) = 2, Left(ds(0)("保険分請求額").ToString, 1), "")))))
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 106) = IIf(ds(0)("保険分請求額").ToString = 0, "", Right(ds(0)("保険分請求額").ToString, 1))

                End If
                ' Clears all six 保険分請求額 cells when its text starts with "0", as for 費用額合計.
                If Not IsDBNull(ds(0)("保険分請求額")) AndAlso Left(ds(0)("保険分請求額").ToString, 1) = 0 Then
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 91) = ""
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 94) = ""
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 97) = ""
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 100) = ""
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 103) = ""
                    .Cells(43 + 15 + (62 * (lngCNT - 1)), 106) = ""

                End If
            Next
        End With
        ' With alerts off, SaveAs replaces the existing file without asking; the target path is
        ' the workbook's own path, so a prompt would otherwise appear.
        oExcel.DisplayAlerts = False

        ' Version is returned as text, and comparing it with 12 converts it to a number. Below 12
        ' nothing is saved or closed here, and the Finally block quits Excel with alerts off,
        ' dropping the filled values without a prompt.
        If oExcel.Version >= 12 Then
            ' Personal and MyDocuments are the same SpecialFolder value, so this path equals the
            ' one opened earlier and SaveAs writes over the opened file itself.
            oExcel.ActiveWorkbook.SaveAs(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書8複数公費1(" & My.Forms.提供サービス_実績フォロー.氏名.Text & "_" & My.Forms.提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            ' The form's cursor is reset only on this save path; if an exception occurs or the
            ' version test fails, it stays as it was.
            My.Forms.提供サービス_実績フォロー.Cursor = Cursors.Default
            ' After SaveAs, the workbook's path is the Documents file. Saving on close therefore
            ' writes there again.
            oExcel.ActiveWorkbook.Close(True)
        End If
        ' Alerts are switched back on here, but the Finally block turns them off again before
        ' Quit.
        oExcel.DisplayAlerts = True
        Finally
            ' Alerts are off for Quit so Excel closes without asking to save; on the normal path
            ' the workbook is already saved and closed, and after an exception any unsaved cell
            ' values are dropped.
            oExcel.DisplayAlerts = False
            oExcel.Quit()
            ' The application object is handed to MRComObject only after Quit, so Excel has
            ' already been told to close when that call runs.
            MRComObject(oExcel)
        End Try

    End Sub

End Module
