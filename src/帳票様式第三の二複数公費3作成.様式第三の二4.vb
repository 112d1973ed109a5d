' Fills the first worksheet of a saved per-client, per-month Excel workbook with billing figures
' and service lines, then saves it back over the same file. Header amounts come from the first row
' of a 様式第三 query keyed by 実施年月 and 整理番号, and each is written to all three pages, 62 rows apart.
' The service lines come from DataGridView2 on 提供サービス_実績フォロー. Each number is split into single
' characters with Left, Mid and Right, and shifted by its length so that it ends in the rightmost
' box. Option Strict Off lets the grid's Object values pass to these string functions and lets the
' Excel version string compare with a number.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Reflection
Partial Module 帳票様式第三の二複数公費3作成
    ''' <summary>
    ''' Fills sheet 1 of the client's per-month workbook and saves it to the Documents folder. The
    ''' billing totals from table 様式第三 are repeated on each of the three pages, and the service
    ''' lines from DataGridView2 are listed on every page. The name, 実施年月, 整理番号 and grid are read
    ''' from 提供サービス_実績フォロー, so that form must hold the client being billed.
    ''' </summary>
    Sub 様式第三の二4()

        ' The connection is opened just before the Fill and closed straight after it, so every
        ' read below works on the filled DataTable rather than on the database.
        Dim Cn As System.Data.OleDb.OleDbConnection
        ' Cmd is a data adapter, not a command; the query and its two parameters live on its
        ' SelectCommand, and Fill runs them.
        Dim Cmd As System.Data.OleDb.OleDbDataAdapter
        Dim DtSet As System.Data.DataTable

        ' Each Excel COM object on the way from the application down to the worksheet gets its own
        ' variable, so that each one can be handed to MRComObject separately at the end of the
        ' method.
        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim xlBooks As Excel.Workbooks

        Dim xlSheet As Excel.Worksheet
        Dim xlSheets As Excel.Sheets
        ' Each counter drives exactly one loop. i6 to i15 step through the three pages of a header
        ' field, and i16 to i18 step through the grid rows for pages 1, 2 and 3.
        Dim i6 As Integer
        Dim i7 As Integer
        Dim i8 As Integer
        Dim i9 As Integer
        Dim i11 As Integer
        Dim i12 As Integer
        Dim i13 As Integer
        Dim i14 As Integer
        Dim i15 As Integer
        Dim i16 As Integer
        Dim i17 As Integer
        Dim i18 As Integer
        ' path1toR near the end is built from the same expression, so a change to the file name
        ' pattern must be made in both places, or the output will no longer replace the file that
        ' was opened.
        Dim path1 As String

        ' New Excel.Application starts a separate Excel instance for this method alone, and it
        ' keeps running until xlApp.Quit at the very end.
        xlApp = New Excel.Application
        xlBooks = xlApp.Workbooks

        ' The source workbook must already exist in Documents under exactly this name, built
        ' from the client's 氏名 and the selected 実施年月. Workbooks.Open raises an error if it does
        ' not.
        path1 = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly, set to False so the filled workbook can be written back.
        xlBook = xlBooks.Open(path1, , False)
        ' Worksheets holds only worksheets, so Item(1) counts from 1 and means the leftmost
        ' worksheet, never a chart sheet.
        xlSheets = xlBook.Worksheets
        ' All three pages live on this one worksheet, stacked 62 rows apart.
        xlSheet = xlSheets.Item(1)

        ' An Excel instance started through automation is hidden by default; keeping Visible at
        ' False stops the user from seeing or editing the workbook while cells are written.
        xlApp.Visible = False


        xlApp.Visible = False
        ' The Jet 4.0 OLE DB provider exists only for 32-bit processes, so this connection needs
        ' the program to run as x86.
        Cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The workbook is already open in the hidden instance at this point, so if Open fails, the
        ' method ends here with no cell written.
        Cn.Open()

        ' OleDb binds ? placeholders by position, not by name. The two AddWithValue calls must
        ' stay in the same order as 実施年月 and 整理番号 in the WHERE clause.
        Cmd = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 実施年月=? AND 整理番号 =?", Cn)
        ' AddWithValue takes the parameter type from the value. The combo box text is a String, so
        ' 実施年月 is matched as text, exactly as the combo shows it.
        Cmd.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads the leading number from the text and gives 0 when there is none. For example,
        ' "12a" becomes 12 and "" becomes 0, so a blank 整理番号 queries for record 0.
        Cmd.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        ' A fresh DataTable is created on each call, so rows from an earlier run never mix into
        ' this one.
        DtSet = New System.Data.DataTable()
        ' Fill leaves an already-open connection open, which is why Cn.Close follows. When nothing
        ' matches, the table has no rows, and the first-row reads below raise an error.
        Cmd.Fill(DtSet)
        ' Closing here, before any Excel work, releases the .mdb file while Excel is driven; the
        ' DataTable keeps its rows after the connection closes.
        Cn.Close()


        ' Every value written below comes from the first row of the query result; any further
        ' matching rows are ignored.
        With xlSheet


            ' Each For 1 To 3 loop writes the same value onto all three pages. Page i uses the
            ' base row + 62 * (i - 1), so base row 45 becomes rows 45, 107 and 169.
            For i6 = 1 To 3
                ' Comparison binds tighter than Not, so this reads Not (IsDBNull(...) = True),
                ' which equals Not IsDBNull(...). A NULL amount skips the block and leaves its
                ' five boxes on every page as the workbook already had them.
                If Not IsDBNull(DtSet(0)("利用者負担額1")) = True Then

                    ' Amounts are right-aligned, one digit per box, in five boxes from column 130
                    ' to 142, three columns apart. The length of the text decides where the first
                    ' digit lands. Example: "850" leaves 130 and 133 blank and writes 8, 5, 0 into
                    ' 136, 139, 142.
                    .Cells(45 + 62 * (i6 - 1), 130).Value = IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 5, Left(DtSet(0)("利用者負担額1").ToString(), 1), "")
                    ' IIf evaluates both branches before choosing, so each Mid and Left here runs
                    ' whatever the length. This does not fail, because Mid and Left return a
                    ' shorter or empty string when they run past the end of the text.
                    .Cells(45 + 62 * (i6 - 1), 133).Value = IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 5, Mid(DtSet(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 4, Left(DtSet(0)("利用者負担額1").ToString(), 1), ""))
                    ' The nested IIf picks by length: five digits give the third character, four
                    ' digits the second and three digits the first, while anything shorter leaves
                    ' this box empty. Example: 1234 puts 2 here.
                    .Cells(45 + 62 * (i6 - 1), 136).Value = IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 5, Mid(DtSet(0)("利用者負担額1").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 4, Mid(DtSet(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 3, Left(DtSet(0)("利用者負担額1").ToString(), 1), "")))
                    ' The same rule is shifted one box to the right. 1234 puts 3 here, and 56 puts
                    ' 5 here, because a two-digit value begins in this box.
                    .Cells(45 + 62 * (i6 - 1), 139).Value = IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 5, Mid(DtSet(0)("利用者負担額1").ToString(), 4, 1), IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 4, Mid(DtSet(0)("利用者負担額1").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 3, Mid(DtSet(0)("利用者負担額1").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額1").ToString()) = 2, Left(DtSet(0)("利用者負担額1").ToString(), 1), ""))))
                    ' The units box stays empty when the amount is zero. A zero amount therefore
                    ' shows all five boxes empty rather than a lone 0.
                    .Cells(45 + 62 * (i6 - 1), 142).Value = IIf(CDbl(DtSet(0)("利用者負担額1").ToString()) = 0, "", Right(DtSet(0)("利用者負担額1").ToString(), 1))
                End If

                ' 利用者負担額2 to 4 repeat the five-box rule of 利用者負担額1 on the next three rows, 46 to
                ' 48; only the base row differs.
                If Not IsDBNull(DtSet(0)("利用者負担額2")) = True Then

                    ' A six-digit amount matches none of the length tests, so only its last digit
                    ' reaches column 142. Example: 123456 leaves the first four boxes empty and
                    ' writes 6.
                    .Cells(46 + 62 * (i6 - 1), 130).Value = IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 5, Left(DtSet(0)("利用者負担額2").ToString(), 1), "")
                    .Cells(46 + 62 * (i6 - 1), 133).Value = IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 5, Mid(DtSet(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 4, Left(DtSet(0)("利用者負担額2").ToString(), 1), ""))
                    .Cells(46 + 62 * (i6 - 1), 136).Value = IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 5, Mid(DtSet(0)("利用者負担額2").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 4, Mid(DtSet(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 3, Left(DtSet(0)("利用者負担額2").ToString(), 1), "")))
                    .Cells(46 + 62 * (i6 - 1), 139).Value = IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 5, Mid(DtSet(0)("利用者負担額2").ToString(), 4, 1), IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 4, Mid(DtSet(0)("利用者負担額2").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 3, Mid(DtSet(0)("利用者負担額2").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額2").ToString()) = 2, Left(DtSet(0)("利用者負担額2").ToString(), 1), ""))))
                    ' CDbl converts the text of the amount for the zero test and raises an error
                    ' if that text is not a number. NULL never reaches it, because of the IsDBNull
                    ' test.
                    .Cells(46 + 62 * (i6 - 1), 142).Value = IIf(CDbl(DtSet(0)("利用者負担額2").ToString()) = 0, "", Right(DtSet(0)("利用者負担額2").ToString(), 1))
                End If

                ' On page 1 this is row 47; 47 + 62 gives row 109 on page 2, and 47 + 124 gives
                ' row 171 on page 3.
                If Not IsDBNull(DtSet(0)("利用者負担額3")) = True Then

                    .Cells(47 + 62 * (i6 - 1), 130).Value = IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 5, Left(DtSet(0)("利用者負担額3").ToString(), 1), "")
                    .Cells(47 + 62 * (i6 - 1), 133).Value = IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 5, Mid(DtSet(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 4, Left(DtSet(0)("利用者負担額3").ToString(), 1), ""))
                    .Cells(47 + 62 * (i6 - 1), 136).Value = IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 5, Mid(DtSet(0)("利用者負担額3").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 4, Mid(DtSet(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 3, Left(DtSet(0)("利用者負担額3").ToString(), 1), "")))
                    .Cells(47 + 62 * (i6 - 1), 139).Value = IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 5, Mid(DtSet(0)("利用者負担額3").ToString(), 4, 1), IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 4, Mid(DtSet(0)("利用者負担額3").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 3, Mid(DtSet(0)("利用者負担額3").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額3").ToString()) = 2, Left(DtSet(0)("利用者負担額3").ToString(), 1), ""))))
                    .Cells(47 + 62 * (i6 - 1), 142).Value = IIf(CDbl(DtSet(0)("利用者負担額3").ToString()) = 0, "", Right(DtSet(0)("利用者負担額3").ToString(), 1))
                End If

                ' In the same way, row 48 becomes rows 110 and 172 on pages 2 and 3.
                If Not IsDBNull(DtSet(0)("利用者負担額4")) = True Then

                    .Cells(48 + 62 * (i6 - 1), 130).Value = IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 5, Left(DtSet(0)("利用者負担額4").ToString(), 1), "")
                    .Cells(48 + 62 * (i6 - 1), 133).Value = IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 5, Mid(DtSet(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 4, Left(DtSet(0)("利用者負担額4").ToString(), 1), ""))
                    .Cells(48 + 62 * (i6 - 1), 136).Value = IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 5, Mid(DtSet(0)("利用者負担額4").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 4, Mid(DtSet(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 3, Left(DtSet(0)("利用者負担額4").ToString(), 1), "")))
                    .Cells(48 + 62 * (i6 - 1), 139).Value = IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 5, Mid(DtSet(0)("利用者負担額4").ToString(), 4, 1), IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 4, Mid(DtSet(0)("利用者負担額4").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 3, Mid(DtSet(0)("利用者負担額4").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額4").ToString()) = 2, Left(DtSet(0)("利用者負担額4").ToString(), 1), ""))))
                    ' When 利用者負担額4 is 0, its length of 1 leaves the first four boxes empty and the
                    ' zero test empties the fifth, so the row shows nothing.
                    .Cells(48 + 62 * (i6 - 1), 142).Value = IIf(CDbl(DtSet(0)("利用者負担額4").ToString()) = 0, "", Right(DtSet(0)("利用者負担額4").ToString(), 1))

                End If
            Next

            ' Row 49 carries two totals on each page. This loop fills columns 73 to 88, and the
            ' next loop fills columns 130 to 142 of the same rows, 49, 111 and 173.
            For i7 = 1 To 3
                If Not IsDBNull(DtSet(0)("費用額合計")) = True Then

                    ' Six boxes, from column 73 to 88. Example: "12345" leaves 73 blank and writes
                    ' 1 to 5 into 76, 79, 82, 85, 88.
                    .Cells(49 + 62 * (i7 - 1), 73).Value = IIf(Len(DtSet(0)("費用額合計").ToString()) = 6, Left(DtSet(0)("費用額合計").ToString(), 1), "")
                    ' With six boxes, the length tests start at 6. A five-digit amount such as
                    ' 12345 begins here in 76, and a four-digit one such as 4000 begins in 79.
                    .Cells(49 + 62 * (i7 - 1), 76).Value = IIf(Len(DtSet(0)("費用額合計").ToString()) = 6, Mid(DtSet(0)("費用額合計").ToString(), 2, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 5, Left(DtSet(0)("費用額合計").ToString(), 1), ""))
                    .Cells(49 + 62 * (i7 - 1), 79).Value = IIf(Len(DtSet(0)("費用額合計").ToString()) = 6, Mid(DtSet(0)("費用額合計").ToString(), 3, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 5, Mid(DtSet(0)("費用額合計").ToString(), 2, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 4, Left(DtSet(0)("費用額合計").ToString(), 1), "")))
                    .Cells(49 + 62 * (i7 - 1), 82).Value = IIf(Len(DtSet(0)("費用額合計").ToString()) = 6, Mid(DtSet(0)("費用額合計").ToString(), 4, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 5, Mid(DtSet(0)("費用額合計").ToString(), 3, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 4, Mid(DtSet(0)("費用額合計").ToString(), 2, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 3, Left(DtSet(0)("費用額合計").ToString(), 1), ""))))
                    ' This is the fifth of the six boxes. 12345 puts 4 here, and 300 puts 0 here,
                    ' since a three-digit value begins two boxes to the left, in 82.
                    .Cells(49 + 62 * (i7 - 1), 85).Value = IIf(Len(DtSet(0)("費用額合計").ToString()) = 6, Mid(DtSet(0)("費用額合計").ToString(), 5, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 5, Mid(DtSet(0)("費用額合計").ToString(), 4, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 4, Mid(DtSet(0)("費用額合計").ToString(), 3, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 3, Mid(DtSet(0)("費用額合計").ToString(), 2, 1), IIf(Len(DtSet(0)("費用額合計").ToString()) = 2, Left(DtSet(0)("費用額合計").ToString(), 1), "")))))
                    ' For a stored 0 this box is left empty, and the clearing block below then
                    ' empties the other five as well, since the text starts with 0.
                    .Cells(49 + 62 * (i7 - 1), 88).Value = IIf(CDbl(DtSet(0)("費用額合計").ToString()) = 0, "", Right(DtSet(0)("費用額合計").ToString(), 1))
                End If
                ' This runs after the digit fill and overrides it: when the first character is 0,
                ' all six boxes are cleared. The one-character string is compared with "0" as
                ' text. Moving this block above the fill would let the zero digits through.
                If Left(DtSet(0)("費用額合計").ToString(), 1) = "0" Then
                    ' Every one of the six boxes is set to an empty string, whether or not the
                    ' fill above wrote it, so a value left from an earlier save of this file is
                    ' cleared too.
                    .Cells(49 + 62 * (i7 - 1), 73).Value = ""
                    .Cells(49 + 62 * (i7 - 1), 76).Value = ""
                    .Cells(49 + 62 * (i7 - 1), 79).Value = ""
                    .Cells(49 + 62 * (i7 - 1), 82).Value = ""
                    .Cells(49 + 62 * (i7 - 1), 85).Value = ""
                    .Cells(49 + 62 * (i7 - 1), 88).Value = ""
                End If


            Next


            ' 利用者負担額合計 uses the five-box layout of the 利用者負担額 rows, so its digits line up with
            ' theirs in columns 130 to 142, one row below 利用者負担額4.
            For i8 = 1 To 3
                ' Five boxes limit this total to five digits. A six-digit value such as 123456
                ' shows only its final 6, as with 利用者負担額1 to 4.
                If Not IsDBNull(DtSet(0)("利用者負担額合計")) = True Then

                    .Cells(49 + 62 * (i8 - 1), 130).Value = IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 5, Left(DtSet(0)("利用者負担額合計").ToString(), 1), "")
                    .Cells(49 + 62 * (i8 - 1), 133).Value = IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 5, Mid(DtSet(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 4, Left(DtSet(0)("利用者負担額合計").ToString(), 1), ""))
                    .Cells(49 + 62 * (i8 - 1), 136).Value = IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 5, Mid(DtSet(0)("利用者負担額合計").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 4, Mid(DtSet(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 3, Left(DtSet(0)("利用者負担額合計").ToString(), 1), "")))
                    .Cells(49 + 62 * (i8 - 1), 139).Value = IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 5, Mid(DtSet(0)("利用者負担額合計").ToString(), 4, 1), IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 4, Mid(DtSet(0)("利用者負担額合計").ToString(), 3, 1), IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 3, Mid(DtSet(0)("利用者負担額合計").ToString(), 2, 1), IIf(Len(DtSet(0)("利用者負担額合計").ToString()) = 2, Left(DtSet(0)("利用者負担額合計").ToString(), 1), ""))))
                    ' No clearing block follows this total. For 0 every box still ends empty,
                    ' because a length of 1 empties the first four and the zero test empties the
                    ' fifth.
                    .Cells(49 + 62 * (i8 - 1), 142).Value = IIf(CDbl(DtSet(0)("利用者負担額合計").ToString()) = 0, "", Right(DtSet(0)("利用者負担額合計").ToString(), 1))
                End If

            Next


            ' 保険分請求額 sits one row below the two totals, at rows 50, 112 and 174.
            For i9 = 1 To 3
                If Not IsDBNull(DtSet(0)("保険分請求額")) = True Then

                    ' Same six-box layout as 費用額合計, one row lower, in columns 91 to 106.
                    .Cells(50 + 62 * (i9 - 1), 91).Value = IIf(Len(DtSet(0)("保険分請求額").ToString()) = 6, Left(DtSet(0)("保険分請求額").ToString(), 1), "")
                    ' Example: 98765 leaves 91 empty and writes 9, 8, 7, 6 and 5 into 94, 97, 100,
                    ' 103 and 106.
                    .Cells(50 + 62 * (i9 - 1), 94).Value = IIf(Len(DtSet(0)("保険分請求額").ToString()) = 6, Mid(DtSet(0)("保険分請求額").ToString(), 2, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 5, Left(DtSet(0)("保険分請求額").ToString(), 1), ""))
                    .Cells(50 + 62 * (i9 - 1), 97).Value = IIf(Len(DtSet(0)("保険分請求額").ToString()) = 6, Mid(DtSet(0)("保険分請求額").ToString(), 3, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 5, Mid(DtSet(0)("保険分請求額").ToString(), 2, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 4, Left(DtSet(0)("保険分請求額").ToString(), 1), "")))
                    .Cells(50 + 62 * (i9 - 1), 100).Value = IIf(Len(DtSet(0)("保険分請求額").ToString()) = 6, Mid(DtSet(0)("保険分請求額").ToString(), 4, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 5, Mid(DtSet(0)("保険分請求額").ToString(), 3, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 4, Mid(DtSet(0)("保険分請求額").ToString(), 2, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 3, Left(DtSet(0)("保険分請求額").ToString(), 1), ""))))
                    .Cells(50 + 62 * (i9 - 1), 103).Value = IIf(Len(DtSet(0)("保険分請求額").ToString()) = 6, Mid(DtSet(0)("保険分請求額").ToString(), 5, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 5, Mid(DtSet(0)("保険分請求額").ToString(), 4, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 4, Mid(DtSet(0)("保険分請求額").ToString(), 3, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 3, Mid(DtSet(0)("保険分請求額").ToString(), 2, 1), IIf(Len(DtSet(0)("保険分請求額").ToString()) = 2, Left(DtSet(0)("保険分請求額").ToString(), 1), "")))))
                    ' The zero test converts the text with CDbl, so a stored 0 leaves this box
                    ' empty even before the clearing block runs.
                    .Cells(50 + 62 * (i9 - 1), 106).Value = IIf(CDbl(DtSet(0)("保険分請求額").ToString()) = 0, "", Right(DtSet(0)("保険分請求額").ToString(), 1))
                End If

                ' Same clearing rule as for 費用額合計, and it must likewise stay after the fill above.
                If Left(DtSet(0)("保険分請求額").ToString(), 1) = "0" Then
                    .Cells(50 + 62 * (i9 - 1), 91).Value = ""
                    .Cells(50 + 62 * (i9 - 1), 94).Value = ""
                    .Cells(50 + 62 * (i9 - 1), 97).Value = ""
                    .Cells(50 + 62 * (i9 - 1), 100).Value = ""
                    .Cells(50 + 62 * (i9 - 1), 103).Value = ""
                    .Cells(50 + 62 * (i9 - 1), 106).Value = ""

                End If


            Next


            ' The rate sits on row 53 of each page, which gives rows 53, 115 and 177.
            For i11 = 1 To 3
                If Not IsDBNull(DtSet(0)("軽減率").ToString) = True Then

                    ' Column 23 holds 1 only when the rate is exactly 1. The other three boxes
                    ' take the tens, ones and tenths of rate × 100; for example, 0.5 gives "050.0".
                    ' A rate of 0 leaves all four boxes empty.
                    .Cells(53 + 62 * (i11 - 1), 23).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 1, "1", "")
                    ' Format with "000.0" always gives three integer digits and one decimal, so
                    ' the second character is the tens digit. Example: 0.25 times 100 is 25,
                    ' formatted as "025.0", so this box gets 2. A rate of 1 gives "100.0", which
                    ' puts 0 here beside the 1 in column 23.
                    .Cells(53 + 62 * (i11 - 1), 27).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (Mid(Format(CDbl(DtSet(0)("軽減率").ToString()) * 100, "000.0"), 2, 1)))
                    ' The third character is the ones digit: for 0.25 it is 5, and for 1 it is 0.
                    .Cells(53 + 62 * (i11 - 1), 31).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", Mid(Format(CDbl(DtSet(0)("軽減率").ToString()) * 100, "000.0"), 3, 1))
                    ' Right takes the tenths digit after the point. Example: 0.255 times 100
                    ' formats as "025.5", so this box gets 5; a whole percentage gives 0.
                    .Cells(53 + 62 * (i11 - 1), 35).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (Right(Format(CDbl(DtSet(0)("軽減率").ToString()) * 100, "000.0"), 1)))
                End If
            Next


            ' Row 54 is filled by four loops, one per column group, and each checks 軽減率 box by
            ' box. On later pages the row becomes 116 and 178.
            For i12 = 1 To 3
                If Not IsDBNull(DtSet(0)("受領すべき利用者負担の総額24").ToString) = True Then

                    ' All of row 54 depends on a non-zero 軽減率: this amount, 軽減額24, 軽減後利用者負担額24 and
                    ' 備考21. A rate of 0 blanks every box in the row. Boxes here are four columns
                    ' apart, from 47 to 67. Example with a non-zero rate: "1200" leaves 47 and 51
                    ' blank and writes 1, 2, 0, 0 into 55, 59, 63, 67.
                    .Cells(54 + 62 * (i12 - 1), 47).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 6, Left(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 1), "")))
                    ' With a non-zero rate, 123456 puts 1 in 47 and 2 here, while 23456 begins
                    ' here with 2 and leaves 47 empty.
                    .Cells(54 + 62 * (i12 - 1), 51).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 6, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 2, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 5, Left(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 1), ""))))
                    .Cells(54 + 62 * (i12 - 1), 55).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 6, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 3, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 5, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 2, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 4, Left(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 1), "")))))
                    .Cells(54 + 62 * (i12 - 1), 59).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 6, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 4, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 5, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 3, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 4, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 2, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 3, Left(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 1), ""))))))

                    ' These six boxes take a full six-digit amount. The five-box amounts in
                    ' columns 130 to 142 of the rows above keep only the last digit of a six-digit
                    ' value.
                    .Cells(54 + 62 * (i12 - 1), 63).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 6, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 5, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 5, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 4, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 4, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 3, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 3, Mid(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 2, 1), IIf(Len(DtSet(0)("受領すべき利用者負担の総額24").ToString()) = 2, Left(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 1), "")))))))
                    ' Unlike the totals above, the last box here is written even when the amount
                    ' is 0, as long as the rate is non-zero.
                    .Cells(54 + 62 * (i12 - 1), 67).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (Right(DtSet(0)("受領すべき利用者負担の総額24").ToString(), 1)))
                End If

            Next

            ' 軽減額24 fills the second group of row 54, columns 71 to 91, four columns apart.
            For i13 = 1 To 3
                If Not IsDBNull(DtSet(0)("軽減額24").ToString) = True Then

                    ' Six boxes, from column 71 to 91, under the same rules as the amount before
                    ' it.
                    .Cells(54 + 62 * (i13 - 1), 71).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減額24").ToString()) = 6, Left(DtSet(0)("軽減額24").ToString(), 1), "")))
                    ' The rate test is repeated in every box, so a zero 軽減率 empties this group
                    ' even when 軽減額24 holds a value.
                    .Cells(54 + 62 * (i13 - 1), 75).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減額24").ToString()) = 6, Mid(DtSet(0)("軽減額24").ToString(), 2, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 5, Left(DtSet(0)("軽減額24").ToString(), 1), ""))))
                    .Cells(54 + 62 * (i13 - 1), 79).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減額24").ToString()) = 6, Mid(DtSet(0)("軽減額24").ToString(), 3, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 5, Mid(DtSet(0)("軽減額24").ToString(), 2, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 4, Left(DtSet(0)("軽減額24").ToString(), 1), "")))))
                    .Cells(54 + 62 * (i13 - 1), 83).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減額24").ToString()) = 6, Mid(DtSet(0)("軽減額24").ToString(), 4, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 5, Mid(DtSet(0)("軽減額24").ToString(), 3, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 4, Mid(DtSet(0)("軽減額24").ToString(), 2, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 3, Left(DtSet(0)("軽減額24").ToString(), 1), ""))))))
                    .Cells(54 + 62 * (i13 - 1), 87).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減額24").ToString()) = 6, Mid(DtSet(0)("軽減額24").ToString(), 5, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 5, Mid(DtSet(0)("軽減額24").ToString(), 4, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 4, Mid(DtSet(0)("軽減額24").ToString(), 3, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 3, Mid(DtSet(0)("軽減額24").ToString(), 2, 1), IIf(Len(DtSet(0)("軽減額24").ToString()) = 2, Left(DtSet(0)("軽減額24").ToString(), 1), "")))))))
                    ' With a non-zero rate, a 軽減額24 of 0 has a length of 1, so the first five
                    ' boxes stay empty and this box gets 0.
                    .Cells(54 + 62 * (i13 - 1), 91).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (Right(DtSet(0)("軽減額24").ToString(), 1)))
                End If

            Next

            ' 軽減後利用者負担額24 fills the third group of row 54, columns 95 to 115.
            For i14 = 1 To 3
                If Not IsDBNull(DtSet(0)("軽減後利用者負担額24").ToString) = True Then

                    ' Six boxes, from column 95 to 115, under the same rules.
                    .Cells(54 + 62 * (i14 - 1), 95).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 6, Left(DtSet(0)("軽減後利用者負担額24").ToString(), 1), "")))
                    .Cells(54 + 62 * (i14 - 1), 99).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 6, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 2, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 5, Left(DtSet(0)("軽減後利用者負担額24").ToString(), 1), ""))))
                    .Cells(54 + 62 * (i14 - 1), 103).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 6, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 3, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 5, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 2, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 4, Left(DtSet(0)("軽減後利用者負担額24").ToString(), 1), "")))))
                    .Cells(54 + 62 * (i14 - 1), 107).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 6, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 4, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 5, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 3, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 4, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 2, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 3, Left(DtSet(0)("軽減後利用者負担額24").ToString(), 1), ""))))))
                    .Cells(54 + 62 * (i14 - 1), 111).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 6, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 5, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 5, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 4, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 4, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 3, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 3, Mid(DtSet(0)("軽減後利用者負担額24").ToString(), 2, 1), IIf(Len(DtSet(0)("軽減後利用者負担額24").ToString()) = 2, Left(DtSet(0)("軽減後利用者負担額24").ToString(), 1), "")))))))
                    ' Example with a non-zero rate: 7500 leaves 95 and 99 empty and writes 7, 5, 0
                    ' and 0 into 103, 107, 111 and 115.
                    .Cells(54 + 62 * (i14 - 1), 115).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (Right(DtSet(0)("軽減後利用者負担額24").ToString(), 1)))
                End If

            Next
            ' This loop has no IsDBNull test. A NULL 備考21 still becomes an empty string, because
            ' ToString on DBNull returns one.
            For i15 = 1 To 3
                ' 備考21 goes into column 119 as text, and only when the rate is non-zero.
                .Cells(54 + 62 * (i15 - 1), 119).Value = IIf(CDbl(DtSet(0)("軽減率").ToString()) = 0, "", (DtSet(0)("備考21").ToString()))

            Next

            ' Grid row r goes to sheet row 26 + r on page 1. The loop covers RowCount, so every
            ' row the grid counts is written.
            For i16 = 0 To (提供サービス_実績フォロー.DataGridView2.RowCount - 1)
                ' Grid cell 1 is copied unchanged into column 6.
                .Cells(26 + i16, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(1).Value
                ' Grid cell 2 is split one character per box across columns 35 to 50. The six
                ' boxes are laid out for a six-character value.
                .Cells(26 + i16, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(2).Value, 1)
                ' Mid returns an empty string past the end of the text, so a value shorter than
                ' six characters leaves some middle boxes empty instead of raising an error. Right
                ' always fills column 50 with the final character.
                .Cells(26 + i16, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(2).Value, 2, 1)
                .Cells(26 + i16, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(2).Value, 3, 1)
                .Cells(26 + i16, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(2).Value, 4, 1)
                .Cells(26 + i16, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(2).Value, 5, 1)
                .Cells(26 + i16, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(2).Value, 1)

                ' Cell 3 is right-aligned in four boxes, from column 53 to 62. Example: "123"
                ' blanks 53 and writes 1, 2, 3 into 56, 59, 62. A value of any other length leaves
                ' these boxes untouched.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value) = 4 Then
                    ' The workbook is opened from and saved back to the same file, so cells keep
                    ' values from the previous run unless they are written. For that reason, each
                    ' shorter-length branch below sets its leading boxes to empty strings
                    ' explicitly.
                    .Cells(26 + i16, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 1)
                    .Cells(26 + i16, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 2, 1)
                    .Cells(26 + i16, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 3, 1)
                    .Cells(26 + i16, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value)) = 3 Then
                    .Cells(26 + i16, 53) = ""
                    .Cells(26 + i16, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 1)
                    .Cells(26 + i16, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 2, 1)
                    .Cells(26 + i16, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 1)
                End If
                ' Example: 15 empties 53 and 56, then writes 1 into 59 and 5 into 62. A
                ' one-character value matches no branch and leaves all four boxes as they were.
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value)) = 2 Then
                    .Cells(26 + i16, 53) = ""
                    .Cells(26 + i16, 56) = ""
                    .Cells(26 + i16, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 1)
                    .Cells(26 + i16, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(3).Value, 1)
                End If

                ' Cell 4 uses two boxes, 65 and 68. A one-character value fills only 68 and leaves
                ' 65 as the template had it. DBNull clears both.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(4).Value) = True Then

                    ' Two characters are split across both boxes, so 12 puts 1 into 65 and 2 into
                    ' 68. Lengths of three or more match neither branch and write nothing.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(4).Value)) = 2 Then
                        .Cells(26 + i16, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(4).Value, 1)
                        .Cells(26 + i16, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(4).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(4).Value)) = 1 Then
                        .Cells(26 + i16, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(4).Value, 1)
                    End If
                Else
                    ' A DBNull value empties both boxes, so a figure saved by an earlier run does
                    ' not stay on the sheet.
                    .Cells(26 + i16, 65) = ""
                    .Cells(26 + i16, 68) = ""

                End If

                ' Cell 5 is right-aligned in six boxes, from column 71 to 86. Example: "12345"
                ' blanks 71 and writes 1 to 5 into 74 through 86. DBNull clears all six.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value) = True Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value)) = 6 Then
                        ' Under Option Strict Off, the comparison with 0 turns the first character
                        ' into a number, so a leading 0 leaves 71 empty. Example: 012345 writes 1
                        ' to 5 into 74 through 86, with 71 empty.
                        .Cells(26 + i16, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1))
                        .Cells(26 + i16, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 2, 1)
                        .Cells(26 + i16, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 3, 1)
                        .Cells(26 + i16, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 4, 1)
                        .Cells(26 + i16, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 5, 1)
                        .Cells(26 + i16, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1)

                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value)) = 5 Then
                        .Cells(26 + i16, 71) = ""
                        .Cells(26 + i16, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1)
                        .Cells(26 + i16, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 2, 1)
                        .Cells(26 + i16, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 3, 1)
                        .Cells(26 + i16, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 4, 1)
                        .Cells(26 + i16, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1)

                    End If
                    ' Four characters begin at 77, so 3000 writes 3, 0, 0 and 0 into 77, 80, 83
                    ' and 86.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value)) = 4 Then
                        .Cells(26 + i16, 71) = ""
                        .Cells(26 + i16, 74) = ""
                        .Cells(26 + i16, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1)
                        .Cells(26 + i16, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 2, 1)
                        .Cells(26 + i16, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 3, 1)
                        .Cells(26 + i16, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1)

                    End If
                    ' Three characters begin at 80, where a leading 0 is dropped the same way.
                    ' Example: 050 leaves 80 empty and writes 5 and 0 into 83 and 86.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value)) = 3 Then
                        .Cells(26 + i16, 71) = ""
                        .Cells(26 + i16, 74) = ""
                        .Cells(26 + i16, 77) = ""
                        .Cells(26 + i16, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1))
                        .Cells(26 + i16, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 2, 1)
                        .Cells(26 + i16, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1)

                    End If
                    ' Two characters fill only 83 and 86. No branch handles a single character, so
                    ' a value such as 7 leaves all six boxes as they were.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value)) = 2 Then
                        .Cells(26 + i16, 71) = ""
                        .Cells(26 + i16, 74) = ""
                        .Cells(26 + i16, 77) = ""
                        .Cells(26 + i16, 80) = ""
                        .Cells(26 + i16, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1)
                        .Cells(26 + i16, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(5).Value, 1)
                    End If

                Else
                    .Cells(26 + i16, 71) = ""
                    .Cells(26 + i16, 74) = ""
                    .Cells(26 + i16, 77) = ""
                    .Cells(26 + i16, 80) = ""
                    .Cells(26 + i16, 83) = ""
                    .Cells(26 + i16, 86) = ""
                End If

                ' Cell 6 uses two boxes, 89 and 92; a one-character value blanks 89 and goes into
                ' 92.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(6).Value) = True Then

                    ' Example: 05 puts 0 in 89 and 5 in 92. Unlike cell 5, no leading zero is
                    ' dropped here.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(6).Value)) = 2 Then
                        .Cells(26 + i16, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(6).Value, 1)
                        .Cells(26 + i16, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(6).Value)) = 1 Then
                        .Cells(26 + i16, 89) = ""
                        .Cells(26 + i16, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(26 + i16, 89) = ""
                    .Cells(26 + i16, 92) = ""
                End If


                ' Cell 7 is right-aligned in five boxes, from column 95 to 107. Example: "980"
                ' blanks 95 and 98 and writes 9, 8, 0 into 101, 104, 107. A single "0" leaves
                ' every box empty.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value) = True Then

                    ' Five characters fill every box in order, so 12345 writes 1 through 5 into 95
                    ' to 107. Six or more characters match no branch and leave all five boxes as
                    ' they were.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value)) = 5 Then
                        .Cells(26 + i16, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1)
                        .Cells(26 + i16, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 2, 1)
                        .Cells(26 + i16, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 3, 1)
                        .Cells(26 + i16, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 4, 1)
                        .Cells(26 + i16, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1)

                    End If
                    ' Four characters begin at 98, so 4500 writes 4, 5, 0 and 0 into 98, 101, 104
                    ' and 107.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value)) = 4 Then
                        .Cells(26 + i16, 95) = ""
                        .Cells(26 + i16, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1)
                        .Cells(26 + i16, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 2, 1)
                        .Cells(26 + i16, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 3, 1)
                        .Cells(26 + i16, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value)) = 3 Then
                        .Cells(26 + i16, 95) = ""
                        .Cells(26 + i16, 98) = ""
                        .Cells(26 + i16, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1)
                        .Cells(26 + i16, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 2, 1)
                        .Cells(26 + i16, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1)
                    End If
                    ' Two characters begin at 104, so 75 puts 7 in 104 and 5 in 107.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value)) = 2 Then
                        .Cells(26 + i16, 95) = ""
                        .Cells(26 + i16, 98) = ""
                        .Cells(26 + i16, 101) = ""
                        .Cells(26 + i16, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1)
                        .Cells(26 + i16, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1)

                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value)) = 1 Then
                        .Cells(26 + i16, 95) = ""
                        .Cells(26 + i16, 98) = ""
                        .Cells(26 + i16, 101) = ""
                        .Cells(26 + i16, 104) = ""
                        .Cells(26 + i16, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(7).Value, 1))
                    End If

                Else
                    .Cells(26 + i16, 95) = ""
                    .Cells(26 + i16, 98) = ""
                    .Cells(26 + i16, 101) = ""
                    .Cells(26 + i16, 104) = ""
                    .Cells(26 + i16, 107) = ""
                End If


                ' Cell 8 goes into column 110 as it is; DBNull becomes an empty string.
                .Cells(26 + i16, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i16).Cells(10).Value)

            Next i16

            ' Page 2 repeats the grid from sheet row 88, which is 26 + 62. Its layout matches page
            ' 1 except for columns 65 to 86.
            For i17 = 0 To (提供サービス_実績フォロー.DataGridView2.RowCount - 1)
                ' Row 88 is 26 + 62, the same offset the header loops use between pages, so grid
                ' row r sits on the same place of each page. For example, r = 0 lands on rows 26,
                ' 88 and 150.
                .Cells(88 + i17, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(1).Value
                .Cells(88 + i17, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(2).Value, 1)
                .Cells(88 + i17, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(2).Value, 2, 1)
                .Cells(88 + i17, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(2).Value, 3, 1)
                .Cells(88 + i17, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(2).Value, 4, 1)
                .Cells(88 + i17, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(2).Value, 5, 1)
                .Cells(88 + i17, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(2).Value, 1)

                ' Cell 3 follows the same length branches as on page 1, with base row 88 in place
                ' of 26.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value) = 4 Then
                    .Cells(88 + i17, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 1)
                    .Cells(88 + i17, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 2, 1)
                    .Cells(88 + i17, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 3, 1)
                    .Cells(88 + i17, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value)) = 3 Then
                    .Cells(88 + i17, 53) = ""
                    .Cells(88 + i17, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 1)
                    .Cells(88 + i17, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 2, 1)
                    .Cells(88 + i17, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value)) = 2 Then
                    .Cells(88 + i17, 53) = ""
                    .Cells(88 + i17, 56) = ""
                    .Cells(88 + i17, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 1)
                    .Cells(88 + i17, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(3).Value, 1)
                End If

                ' Pages 2 and 3 carry no cell 4 or cell 5 values. Columns 65 to 86 are always
                ' cleared here, so those figures appear on page 1 only.
                .Cells(88 + i17, 65) = ""
                .Cells(88 + i17, 68) = ""
                .Cells(88 + i17, 71) = ""
                .Cells(88 + i17, 74) = ""
                .Cells(88 + i17, 77) = ""
                .Cells(88 + i17, 80) = ""
                .Cells(88 + i17, 83) = ""
                .Cells(88 + i17, 86) = ""

                ' Cells 6 and 7 follow the page 1 rules unchanged, so the values in columns 89 to
                ' 107 match across all three pages.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(6).Value) = True Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(6).Value)) = 2 Then
                        .Cells(88 + i17, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(6).Value, 1)
                        .Cells(88 + i17, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(6).Value)) = 1 Then
                        .Cells(88 + i17, 89) = ""
                        .Cells(88 + i17, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(6).Value, 1)
                    End If
                Else
                    .Cells(88 + i17, 89) = ""
                    .Cells(88 + i17, 92) = ""
                End If


                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value) = True Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value)) = 5 Then
                        .Cells(88 + i17, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1)
                        .Cells(88 + i17, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 2, 1)
                        .Cells(88 + i17, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 3, 1)
                        .Cells(88 + i17, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 4, 1)
                        .Cells(88 + i17, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1)

                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value)) = 4 Then
                        .Cells(88 + i17, 95) = ""
                        .Cells(88 + i17, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1)
                        .Cells(88 + i17, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 2, 1)
                        .Cells(88 + i17, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 3, 1)
                        .Cells(88 + i17, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value)) = 3 Then
                        .Cells(88 + i17, 95) = ""
                        .Cells(88 + i17, 98) = ""
                        .Cells(88 + i17, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1)
                        .Cells(88 + i17, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 2, 1)
                        .Cells(88 + i17, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value)) = 2 Then
                        .Cells(88 + i17, 95) = ""
                        .Cells(88 + i17, 98) = ""
                        .Cells(88 + i17, 101) = ""
                        .Cells(88 + i17, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1)
                        .Cells(88 + i17, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1)

                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value)) = 1 Then
                        .Cells(88 + i17, 95) = ""
                        .Cells(88 + i17, 98) = ""
                        .Cells(88 + i17, 101) = ""
                        .Cells(88 + i17, 104) = ""
                        .Cells(88 + i17, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(7).Value, 1))
                    End If

                Else
                    .Cells(88 + i17, 95) = ""
                    .Cells(88 + i17, 98) = ""
                    .Cells(88 + i17, 101) = ""
                    .Cells(88 + i17, 104) = ""
                    .Cells(88 + i17, 107) = ""
                End If


                ' Column 110 takes grid cell 10, the same cell that page 1 uses, and DBNull
                ' becomes an empty string.
                .Cells(88 + i17, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i17).Cells(10).Value)

            Next i17

            ' Page 3 lists the grid from sheet row 150, which is 88 + 62.
            For i18 = 0 To (提供サービス_実績フォロー.DataGridView2.RowCount - 1)
                ' Grid row r lands on 150 + r. With this page's footer at 186, r = 36 would reach
                ' the footer row, and the same gap of 36 rows holds before 62 and 124 on the
                ' earlier pages.
                .Cells(150 + i18, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(1).Value
                .Cells(150 + i18, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(2).Value, 1)
                .Cells(150 + i18, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(2).Value, 2, 1)
                .Cells(150 + i18, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(2).Value, 3, 1)
                .Cells(150 + i18, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(2).Value, 4, 1)
                .Cells(150 + i18, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(2).Value, 5, 1)
                .Cells(150 + i18, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(2).Value, 1)

                ' As on pages 1 and 2, a one-character cell 3 writes nothing, and the boxes keep
                ' what the previous save left there.
                If Len(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value) = 4 Then
                    .Cells(150 + i18, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 1)
                    .Cells(150 + i18, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 2, 1)
                    .Cells(150 + i18, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 3, 1)
                    .Cells(150 + i18, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value)) = 3 Then
                    .Cells(150 + i18, 53) = ""
                    .Cells(150 + i18, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 1)
                    .Cells(150 + i18, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 2, 1)
                    .Cells(150 + i18, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 1)
                End If
                If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value)) = 2 Then
                    .Cells(150 + i18, 53) = ""
                    .Cells(150 + i18, 56) = ""
                    .Cells(150 + i18, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 1)
                    .Cells(150 + i18, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(3).Value, 1)
                End If
                ' As on page 2, columns 65 to 86 are cleared and cells 4 and 5 are not written.
                .Cells(150 + i18, 65) = ""
                .Cells(150 + i18, 68) = ""
                .Cells(150 + i18, 71) = ""
                .Cells(150 + i18, 74) = ""
                .Cells(150 + i18, 77) = ""
                .Cells(150 + i18, 80) = ""
                .Cells(150 + i18, 83) = ""
                .Cells(150 + i18, 86) = ""

                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(6).Value) = True Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(6).Value)) = 2 Then
                        .Cells(150 + i18, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(6).Value, 1)
                        .Cells(150 + i18, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(6).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(6).Value)) = 1 Then
                        .Cells(150 + i18, 89) = ""
                        .Cells(150 + i18, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(6).Value, 1)
                    End If

                Else
                    .Cells(150 + i18, 89) = ""
                    .Cells(150 + i18, 92) = ""
                End If


                ' Cell 7 follows the five-box rule of page 1 once more, at base row 150.
                If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value) = True Then

                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value)) = 5 Then
                        .Cells(150 + i18, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1)
                        .Cells(150 + i18, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 2, 1)
                        .Cells(150 + i18, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 3, 1)
                        .Cells(150 + i18, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 4, 1)
                        .Cells(150 + i18, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1)

                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value)) = 4 Then
                        .Cells(150 + i18, 95) = ""
                        .Cells(150 + i18, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1)
                        .Cells(150 + i18, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 2, 1)
                        .Cells(150 + i18, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 3, 1)
                        .Cells(150 + i18, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value)) = 3 Then
                        .Cells(150 + i18, 95) = ""
                        .Cells(150 + i18, 98) = ""
                        .Cells(150 + i18, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1)
                        .Cells(150 + i18, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 2, 1)
                        .Cells(150 + i18, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value)) = 2 Then
                        .Cells(150 + i18, 95) = ""
                        .Cells(150 + i18, 98) = ""
                        .Cells(150 + i18, 101) = ""
                        .Cells(150 + i18, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1)
                        .Cells(150 + i18, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1)

                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value)) = 1 Then
                        .Cells(150 + i18, 95) = ""
                        .Cells(150 + i18, 98) = ""
                        .Cells(150 + i18, 101) = ""
                        .Cells(150 + i18, 104) = ""
                        .Cells(150 + i18, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(7).Value, 1))
                    End If

                Else
                    .Cells(150 + i18, 95) = ""
                    .Cells(150 + i18, 98) = ""
                    .Cells(150 + i18, 101) = ""
                    .Cells(150 + i18, 104) = ""
                    .Cells(150 + i18, 107) = ""
                End If


                .Cells(150 + i18, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(i18).Cells(10).Value)

            Next i18

            ' Footer of each page, at rows 62, 124 and 186: column 119 holds the page count, 3,
            ' and column 132 holds this page's number.
            .Cells(62, 119) = 3
            ' The page count and the page numbers are fixed numbers, written as numbers rather
            ' than text, whatever the number of grid rows.
            .Cells(62, 132) = 1
            .Cells(124, 119) = 3
            .Cells(124, 132) = 2
            .Cells(186, 119) = 3
            .Cells(186, 132) = 3


        End With

        ' With alerts off, SaveAs overwrites an existing file of the same name in Documents
        ' without asking.
        xlApp.DisplayAlerts = False

        ' Version is a string such as "16.0"; with Option Strict Off it is compared as a number.
        ' Below 12, nothing is saved or closed here.
        If xlApp.Version >= 12 Then
            ' SpecialFolder.Personal is the user's Documents folder. The saved file keeps the
            ' source file name, so each run for the same client and month replaces the earlier
            ' output.
            Dim path1toR As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第三の二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the workbook opened from path1 in this instance, and path1toR
            ' equals path1, so SaveAs writes the filled sheet over the file it was read from.
            CType(xlApp.ActiveWorkbook, Excel._Workbook).SaveAs(path1toR)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' The cast to _Workbook selects the Close method. Workbook also exposes a Close event
            ' of the same name, which makes the call ambiguous without the cast.
            CType(xlApp.ActiveWorkbook, Excel._Workbook).Close(True)
        End If
        ' Alerts are turned back on only after the save and close. When Version is below 12, they
        ' are switched off and on again with nothing saved.
        xlApp.DisplayAlerts = True
        ' COM references go to MRComObject from the innermost object outward: sheet before sheets,
        ' book before books.
        MRComObject(xlSheet, False)
        MRComObject(xlSheets, False)
        MRComObject(xlBook, False)
        MRComObject(xlBooks, False)
        ' Quit is called before xlApp goes to MRComObject, so the application reference is still
        ' live when Excel is asked to exit.
        xlApp.Quit()
        ' The application is released last, after Quit has already run on it; the four releases
        ' before it handle the objects it owns.
        MRComObject(xlApp, False)

    End Sub
End Module
