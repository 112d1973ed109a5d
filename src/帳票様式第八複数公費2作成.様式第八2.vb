' Produces a filled-in copy of a claim statement form by driving a hidden Excel instance through
' COM interop and reading one row from a Jet database through OLE DB. Control runs straight
' through one Sub. It starts Excel, opens the workbook named after the selected resident and
' month, and queries the 様式第八 table with the month and number taken from 提供サービス_実績フォロー. It then
' writes every amount digit by digit into fixed cells of the first sheet, once for each copy of
' the form. The only state shared with that form is the three controls it reads and its Cursor,
' which is reset after saving. The workbook must already exist and the query must find a row, or
' an exception leaves the Sub once the Finally block has quit Excel and passed the book, the
' Workbooks collection and the application to MRComObject in 帳票様式第八複数公費3作成.
Partial Module 帳票様式第八複数公費2作成
    ''' <summary>
    ''' Fills the 様式第八 statement for the resident and month chosen on 提供サービス_実績フォロー. It reads that
    ''' month's 様式第八 row from the Access file, splits each amount into single-digit boxes on both
    ''' copies of the sheet, and saves the result to My Documents.
    ''' </summary>
    Public Sub 様式第八2()
        '---------------Excelの設定---------------
        'ApplicationからWorkbooksオブジェクトを取得
        ' プロセスに紐づくExcelWorkbookCollection)
        Dim varXlBooks As Microsoft.Office.Interop.Excel.Workbooks
        ' Set only by the Open call inside the Try, and passed to MRComObject in the Finally block
        ' together with the Workbooks collection and the Application.
        Dim varXlBook As Microsoft.Office.Interop.Excel.Workbook
        ' The Application is created just before the Try. If Excel fails to start, the Sub exits
        ' without reaching the Finally block, while any failure after that point still reaches
        ' Quit.
        Dim varXlApp As Microsoft.Office.Interop.Excel.Application
        '---------------データベース関連---------------
        Dim ObjFld12 As OleDb.OleDbConnection
        ' Every column named in the writes below, from 負担限度額1 to 軽減率, must exist in the 様式第八
        ' table, because each one is looked up by name on the first result row.
        Dim ObjDA12 As OleDb.OleDbDataAdapter
        ' Only the first row of this table is read below, so any further rows that share the month
        ' and number are ignored.
        Dim ObjDT12 As DataTable
        '---------------Excelの設定---------------
        varXlApp = New Microsoft.Office.Interop.Excel.Application
        ' There is no Catch, so errors such as a missing workbook or an empty query result pass on
        ' to the caller, but only after the Finally block has disposed the connection and quit
        ' Excel.
        Try

        ' Workbooksオブジェクトを取得
        varXlBooks = varXlApp.Workbooks

        ' Bookを開く
        Dim path As String
        ' The workbook is opened from Documents under a name built from the resident's name
        ' and the chosen month, so that file must exist before this runs. The save below reuses
        ' the same name in My Documents.
        path = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第八複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The workbook is opened writable and saved back to this path before it is closed.
        varXlBook = varXlBooks.Open(path, , False)

        ' Sheetsオブジェクトを取得 (Bookに含まれるSheetコレクション)
        Dim varXlSheets As Microsoft.Office.Interop.Excel.Sheets
        ' The Worksheets collection holds only worksheets, so Item(1) below is the first worksheet
        ' tab even if the workbook also contains chart sheets.
        varXlSheets = varXlBook.Worksheets

        ' Sheetオブジェクトを取得
        Dim varXlSheet1 As Microsoft.Office.Interop.Excel.Worksheet
        ' Only the first worksheet is filled, and both copies of the form are on it.
        varXlSheet1 = varXlSheets.Item(1)

        ' An Excel instance started through automation is hidden until it is made visible, and
        ' this keeps it hidden while the cells are written.
        varXlApp.Visible = False

        '# ------目的のセル(任意)を指定------
        varXlApp.Visible = False

        '-------------------------データベース-------------------------------------------------
        '介護給付費請求業務_H27FYTrial.mdb
        ObjFld12 = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務_H27FYRev\介護給付費請求業務_H27FYTrial.mdb")

        ' The connection stays open from here until the Finally block disposes it. The Jet 4.0
        ' provider named above loads only in a 32-bit process, so this Open succeeds only when the
        ' application runs as 32-bit.
        ObjFld12.Open()

        'データアダプタの生成
        ObjDA12 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=? AND 整理番号 =?", ObjFld12)
        ' OLE DB binds the ? markers by position, not by name, so these two AddWithValue calls
        ' must stay in the same order as 実施年月 and 整理番号 in the query text.
        ObjDA12.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and returns a Double, so "12a" becomes 12 and text with no
        ' leading digits becomes 0.
        ObjDA12.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))
        'データテーブルの新規生成
        ObjDT12 = New DataTable()
        'データテーブルにテーブルの取得
        ObjDA12.Fill(ObjDT12)


        '認定開始
        With varXlSheet1

            ' Every value comes from the first row the query returns, so at least one row must
            ' match the month and number. Each field is written twice. Row 42 + 54 * (i - 1) gives
            ' rows 42 to 45 on the first copy and 96 to 99 on the second, so both copies must stay
            ' 54 rows apart. Rows 42 to 45 hold entries 1 to 4 of each field.
            For i = 1 To 2
                ' Amounts are printed right-aligned, one digit per box, with the boxes three
                ' columns apart, and the ones digit goes in column 54. For 1392, column 55 gets 1,
                ' 58 gets 3, 61 gets 9 and 54 gets 2. For 850, column 55 stays blank and 58, 61
                ' and 54 get 8, 5 and 0.
                If IsDBNull(ObjDT12(0).Item("負担限度額1")) = False Then
                    ' The thousands box gets a digit only when the text is exactly four characters
                    ' long, so for 75 it stays blank. The text is never padded with zeros, so its
                    ' length alone decides which boxes receive a digit.
                    .Cells(42 + 54 * (i - 1), 55) = IIf(Len(ObjDT12(0).Item("負担限度額1").ToString) = 4, Left(ObjDT12(0).Item("負担限度額1").ToString, 1), "")
                    ' The hundreds box takes the second character of a four-character value or the
                    ' first character of a three-character value. For 75 neither case applies, so
                    ' the box stays blank.
                    .Cells(42 + 54 * (i - 1), 58) = IIf(Len(ObjDT12(0).Item("負担限度額1").ToString) = 4, Mid(ObjDT12(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("負担限度額1").ToString) = 3, Left(ObjDT12(0).Item("負担限度額1").ToString, 1), ""))
                    ' The tens box takes the character second from the right: the third of four,
                    ' the second of three or the first of two. So 75 puts 7 here and 5 into column
                    ' 54.
                    .Cells(42 + 54 * (i - 1), 61) = IIf(Len(ObjDT12(0).Item("負担限度額1").ToString) = 4, Mid(ObjDT12(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("負担限度額1").ToString) = 3, Mid(ObjDT12(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("負担限度額1").ToString) = 2, Left(ObjDT12(0).Item("負担限度額1").ToString, 1), "")))
                    ' A zero amount blanks its ones box. Because "0" has length 1, every other box
                    ' is blank as well, so a zero entry prints nothing. A value longer than four
                    ' digits matches none of the lengths above and prints only its last digit.
                    .Cells(42 + 54 * (i - 1), 54) = IIf(ObjDT12(0).Item("負担限度額1") = 0, "", Right(ObjDT12(0).Item("負担限度額1").ToString, 1))
                End If
                ' The text of a DBNull field is an empty string. For a null 負担限度額2 the length
                ' tests below therefore match nothing, and the three upper boxes are written
                ' blank.
                If IsDBNull(ObjDT12(0).Item("負担限度額2").ToString) = False Then
                    ' The digit logic repeats the first entry's line for line, with only the field
                    ' name and the row offset changed. A layout change must be made in all four
                    ' entry blocks, and the loop carries it to both copies.
                    .Cells(43 + 54 * (i - 1), 55) = IIf(Len(ObjDT12(0).Item("負担限度額2").ToString) = 4, Left(ObjDT12(0).Item("負担限度額2").ToString, 1), "")
                    .Cells(43 + 54 * (i - 1), 58) = IIf(Len(ObjDT12(0).Item("負担限度額2").ToString) = 4, Mid(ObjDT12(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("負担限度額2").ToString) = 3, Left(ObjDT12(0).Item("負担限度額2").ToString, 1), ""))
                    .Cells(43 + 54 * (i - 1), 61) = IIf(Len(ObjDT12(0).Item("負担限度額2").ToString) = 4, Mid(ObjDT12(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("負担限度額2").ToString) = 3, Mid(ObjDT12(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("負担限度額2").ToString) = 2, Left(ObjDT12(0).Item("負担限度額2").ToString, 1), "")))
                    ' The zero test compares the field's value, not its text, so only a stored
                    ' zero blanks the ones box. A value of 10 still prints 1 in column 61 and 0
                    ' here.
                    .Cells(43 + 54 * (i - 1), 54) = IIf(ObjDT12(0).Item("負担限度額2") = 0, "", Right(ObjDT12(0).Item("負担限度額2").ToString, 1))
                End If
                ' For 3000 this block writes 3, 0 and 0 into columns 55, 58 and 61 and 0 into
                ' column 54, because only a value equal to zero blanks the ones box.
                If IsDBNull(ObjDT12(0).Item("負担限度額3").ToString) = False Then
                    .Cells(44 + 54 * (i - 1), 55) = IIf(Len(ObjDT12(0).Item("負担限度額3").ToString) = 4, Left(ObjDT12(0).Item("負担限度額3").ToString, 1), "")
                    .Cells(44 + 54 * (i - 1), 58) = IIf(Len(ObjDT12(0).Item("負担限度額3").ToString) = 4, Mid(ObjDT12(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("負担限度額3").ToString) = 3, Left(ObjDT12(0).Item("負担限度額3").ToString, 1), ""))
                    .Cells(44 + 54 * (i - 1), 61) = IIf(Len(ObjDT12(0).Item("負担限度額3").ToString) = 4, Mid(ObjDT12(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("負担限度額3").ToString) = 3, Mid(ObjDT12(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("負担限度額3").ToString) = 2, Left(ObjDT12(0).Item("負担限度額3").ToString, 1), "")))
                    .Cells(44 + 54 * (i - 1), 54) = IIf(ObjDT12(0).Item("負担限度額3") = 0, "", Right(ObjDT12(0).Item("負担限度額3").ToString, 1))
                End If
                ' For a value of 5 only column 54 gets a digit. The three upper boxes are written
                ' with empty strings, which also clears anything the template held in those cells.
                If IsDBNull(ObjDT12(0).Item("負担限度額4").ToString) = False Then
                    .Cells(45 + 54 * (i - 1), 55) = IIf(Len(ObjDT12(0).Item("負担限度額4").ToString) = 4, Left(ObjDT12(0).Item("負担限度額4").ToString, 1), "")
                    .Cells(45 + 54 * (i - 1), 58) = IIf(Len(ObjDT12(0).Item("負担限度額4").ToString) = 4, Mid(ObjDT12(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("負担限度額4").ToString) = 3, Left(ObjDT12(0).Item("負担限度額4").ToString, 1), ""))
                    .Cells(45 + 54 * (i - 1), 61) = IIf(Len(ObjDT12(0).Item("負担限度額4").ToString) = 4, Mid(ObjDT12(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("負担限度額4").ToString) = 3, Mid(ObjDT12(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("負担限度額4").ToString) = 2, Left(ObjDT12(0).Item("負担限度額4").ToString, 1), "")))
                    .Cells(45 + 54 * (i - 1), 54) = IIf(ObjDT12(0).Item("負担限度額4") = 0, "", Right(ObjDT12(0).Item("負担限度額4").ToString, 1))
                End If

            Next
            ' Days use at most two boxes, tens in column 67 and ones in column 70. 31 gives 3 and
            ' 1, 9 gives a blank and 9, and 0 leaves both boxes blank.
            For j = 1 To 2
                ' Days are written to two boxes instead of four, so a three-character value
                ' matches no length test and shows only its last digit in column 70.
                If IsDBNull(ObjDT12(0).Item("日数1").ToString) = False Then
                    ' For 15 the tens box gets 1. For 7 it stays blank because the text is one
                    ' character long.
                    .Cells(42 + 54 * (j - 1), 67) = IIf(Len(ObjDT12(0).Item("日数1").ToString) = 2, Left(ObjDT12(0).Item("日数1").ToString, 1), "")
                    ' The ones box is blanked only when the stored day count equals zero, so 10
                    ' prints 1 and 0.
                    .Cells(42 + 54 * (j - 1), 70) = IIf(ObjDT12(0).Item("日数1") = 0, "", Right(ObjDT12(0).Item("日数1").ToString, 1))
                End If
                If IsDBNull(ObjDT12(0).Item("日数2").ToString) = False Then
                    .Cells(43 + 54 * (j - 1), 67) = IIf(Len(ObjDT12(0).Item("日数2").ToString) = 2, Left(ObjDT12(0).Item("日数2").ToString, 1), "")
                    .Cells(43 + 54 * (j - 1), 70) = IIf(ObjDT12(0).Item("日数2") = 0, "", Right(ObjDT12(0).Item("日数2").ToString, 1))
                End If
                If IsDBNull(ObjDT12(0).Item("日数3").ToString) = False Then
                    .Cells(44 + 54 * (j - 1), 67) = IIf(Len(ObjDT12(0).Item("日数3").ToString) = 2, Left(ObjDT12(0).Item("日数3").ToString, 1), "")
                    .Cells(44 + 54 * (j - 1), 70) = IIf(ObjDT12(0).Item("日数3") = 0, "", Right(ObjDT12(0).Item("日数3").ToString, 1))
                End If
                ' Like the other day counts, this block runs once per copy through the j loop, so
                ' both copies always show the same digits.
                If IsDBNull(ObjDT12(0).Item("日数4").ToString) = False Then
                    .Cells(45 + 54 * (j - 1), 67) = IIf(Len(ObjDT12(0).Item("日数4").ToString) = 2, Left(ObjDT12(0).Item("日数4").ToString, 1), "")
                    .Cells(45 + 54 * (j - 1), 70) = IIf(ObjDT12(0).Item("日数4") = 0, "", Right(ObjDT12(0).Item("日数4").ToString, 1))
                End If

            Next
            ' Cost amounts take up to six boxes, in columns 73 to 88. 123456 fills all six, while
            ' 45000 leaves column 73 blank and prints 4, 5, 0, 0 and 0.
            For k = 1 To 2
                ' For 7200 the text is four characters long, so columns 73 and 76 stay blank and
                ' columns 79, 82, 85 and 88 get 7, 2, 0 and 0.
                If IsDBNull(ObjDT12(0).Item("費用額1").ToString) = False Then
                    ' The hundred-thousands box receives a digit only from a six-character value.
                    .Cells(42 + 54 * (k - 1), 73) = IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 6, Left(ObjDT12(0).Item("費用額1").ToString, 1), "")
                    .Cells(42 + 54 * (k - 1), 76) = IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 6, Mid(ObjDT12(0).Item("費用額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 5, Left(ObjDT12(0).Item("費用額1").ToString, 1), ""))
                    ' Each nested IIf tests the longest length first. IIf evaluates all of its
                    ' arguments, so every branch's Mid or Left runs even when its length does not
                    ' match. Mid returns an empty string when its start lies past the end of the
                    ' text, so the unused branches do no harm.
                    .Cells(42 + 54 * (k - 1), 79) = IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 6, Mid(ObjDT12(0).Item("費用額1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 5, Mid(ObjDT12(0).Item("費用額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 4, Left(ObjDT12(0).Item("費用額1").ToString, 1), "")))
                    .Cells(42 + 54 * (k - 1), 82) = IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 6, Mid(ObjDT12(0).Item("費用額1").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 5, Mid(ObjDT12(0).Item("費用額1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 4, Mid(ObjDT12(0).Item("費用額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 3, Left(ObjDT12(0).Item("費用額1").ToString, 1), ""))))
                    ' Column 85 is the tens box. It takes the fifth of six characters down to the
                    ' first of two, so every length from 2 to 6 puts its second-to-last digit
                    ' here.
                    .Cells(42 + 54 * (k - 1), 85) = IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 6, Mid(ObjDT12(0).Item("費用額1").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 5, Mid(ObjDT12(0).Item("費用額1").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 4, Mid(ObjDT12(0).Item("費用額1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 3, Mid(ObjDT12(0).Item("費用額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額1").ToString) = 2, Left(ObjDT12(0).Item("費用額1").ToString, 1), "")))))
                    ' As with the other fields, a value of seven or more digits matches no length
                    ' and only its last digit reaches the form.
                    .Cells(42 + 54 * (k - 1), 88) = IIf(ObjDT12(0).Item("費用額1") = 0, "", Right(ObjDT12(0).Item("費用額1").ToString, 1))
                End If
                ' The digits of the second cost entry are written here, and the 費用額2 blanking test
                ' further down in the same pass of the k loop may clear them again.
                If IsDBNull(ObjDT12(0).Item("費用額2").ToString) = False Then
                    .Cells(43 + 54 * (k - 1), 73) = IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 6, Left(ObjDT12(0).Item("費用額2").ToString, 1), "")
                    .Cells(43 + 54 * (k - 1), 76) = IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 6, Mid(ObjDT12(0).Item("費用額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 5, Left(ObjDT12(0).Item("費用額2").ToString, 1), ""))
                    .Cells(43 + 54 * (k - 1), 79) = IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 6, Mid(ObjDT12(0).Item("費用額2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 5, Mid(ObjDT12(0).Item("費用額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 4, Left(ObjDT12(0).Item("費用額2").ToString, 1), "")))
                    .Cells(43 + 54 * (k - 1), 82) = IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 6, Mid(ObjDT12(0).Item("費用額2").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 5, Mid(ObjDT12(0).Item("費用額2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 4, Mid(ObjDT12(0).Item("費用額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 3, Left(ObjDT12(0).Item("費用額2").ToString, 1), ""))))
                    .Cells(43 + 54 * (k - 1), 85) = IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 6, Mid(ObjDT12(0).Item("費用額2").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 5, Mid(ObjDT12(0).Item("費用額2").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 4, Mid(ObjDT12(0).Item("費用額2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 3, Mid(ObjDT12(0).Item("費用額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額2").ToString) = 2, Left(ObjDT12(0).Item("費用額2").ToString, 1), "")))))
                    .Cells(43 + 54 * (k - 1), 88) = IIf(ObjDT12(0).Item("費用額2") = 0, "", Right(ObjDT12(0).Item("費用額2").ToString, 1))
                End If
                If IsDBNull(ObjDT12(0).Item("費用額3").ToString) = False Then
                    .Cells(44 + 54 * (k - 1), 73) = IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 6, Left(ObjDT12(0).Item("費用額3").ToString, 1), "")
                    .Cells(44 + 54 * (k - 1), 76) = IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 6, Mid(ObjDT12(0).Item("費用額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 5, Left(ObjDT12(0).Item("費用額3").ToString, 1), ""))
                    .Cells(44 + 54 * (k - 1), 79) = IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 6, Mid(ObjDT12(0).Item("費用額3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 5, Mid(ObjDT12(0).Item("費用額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 4, Left(ObjDT12(0).Item("費用額3").ToString, 1), "")))
                    .Cells(44 + 54 * (k - 1), 82) = IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 6, Mid(ObjDT12(0).Item("費用額3").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 5, Mid(ObjDT12(0).Item("費用額3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 4, Mid(ObjDT12(0).Item("費用額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 3, Left(ObjDT12(0).Item("費用額3").ToString, 1), ""))))
                    .Cells(44 + 54 * (k - 1), 85) = IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 6, Mid(ObjDT12(0).Item("費用額3").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 5, Mid(ObjDT12(0).Item("費用額3").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 4, Mid(ObjDT12(0).Item("費用額3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 3, Mid(ObjDT12(0).Item("費用額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額3").ToString) = 2, Left(ObjDT12(0).Item("費用額3").ToString, 1), "")))))
                    .Cells(44 + 54 * (k - 1), 88) = IIf(ObjDT12(0).Item("費用額3") = 0, "", Right(ObjDT12(0).Item("費用額3").ToString, 1))
                End If
                ' The fourth cost entry is the last one written before the blanking tests, so all
                ' four entries are filled before any of them is cleared.
                If IsDBNull(ObjDT12(0).Item("費用額4").ToString) = False Then
                    .Cells(45 + 54 * (k - 1), 73) = IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 6, Left(ObjDT12(0).Item("費用額4").ToString, 1), "")
                    .Cells(45 + 54 * (k - 1), 76) = IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 6, Mid(ObjDT12(0).Item("費用額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 5, Left(ObjDT12(0).Item("費用額4").ToString, 1), ""))
                    .Cells(45 + 54 * (k - 1), 79) = IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 6, Mid(ObjDT12(0).Item("費用額4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 5, Mid(ObjDT12(0).Item("費用額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 4, Left(ObjDT12(0).Item("費用額4").ToString, 1), "")))
                    .Cells(45 + 54 * (k - 1), 82) = IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 6, Mid(ObjDT12(0).Item("費用額4").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 5, Mid(ObjDT12(0).Item("費用額4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 4, Mid(ObjDT12(0).Item("費用額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 3, Left(ObjDT12(0).Item("費用額4").ToString, 1), ""))))
                    .Cells(45 + 54 * (k - 1), 85) = IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 6, Mid(ObjDT12(0).Item("費用額4").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 5, Mid(ObjDT12(0).Item("費用額4").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 4, Mid(ObjDT12(0).Item("費用額4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 3, Mid(ObjDT12(0).Item("費用額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額4").ToString) = 2, Left(ObjDT12(0).Item("費用額4").ToString, 1), "")))))
                    .Cells(45 + 54 * (k - 1), 88) = IIf(ObjDT12(0).Item("費用額4") = 0, "", Right(ObjDT12(0).Item("費用額4").ToString, 1))
                End If
                '制御用
                If Left(ObjDT12(0).Item("費用額1").ToString, 1) = "0" Then
                    ' When the amount's text starts with 0, as a zero amount does, all six boxes
                    ' of the entry are blanked. This step runs after the digit writes above and
                    ' overrides them, so it has to stay below them.
                    .Cells(42 + 54 * (k - 1), 73) = ""
                    .Cells(42 + 54 * (k - 1), 76) = ""
                    .Cells(42 + 54 * (k - 1), 79) = ""
                    .Cells(42 + 54 * (k - 1), 82) = ""
                    .Cells(42 + 54 * (k - 1), 85) = ""
                    .Cells(42 + 54 * (k - 1), 88) = ""
                End If

                ' Here the first character is compared with the number 0, not with the text "0"
                ' used for 費用額1, so VB converts that character to a number before comparing. A
                ' leading "0" matches in both forms.
                If Left(ObjDT12(0).Item("費用額2").ToString, 1) = 0 Then
                    .Cells(43 + 54 * (k - 1), 73) = ""
                    .Cells(43 + 54 * (k - 1), 76) = ""
                    .Cells(43 + 54 * (k - 1), 79) = ""
                    .Cells(43 + 54 * (k - 1), 82) = ""
                    .Cells(43 + 54 * (k - 1), 85) = ""
                    .Cells(43 + 54 * (k - 1), 88) = ""
                End If

                If Left(ObjDT12(0).Item("費用額3").ToString, 1) = 0 Then
                    .Cells(44 + 54 * (k - 1), 73) = ""
                    .Cells(44 + 54 * (k - 1), 76) = ""
                    .Cells(44 + 54 * (k - 1), 79) = ""
                    .Cells(44 + 54 * (k - 1), 82) = ""
                    .Cells(44 + 54 * (k - 1), 85) = ""
                    .Cells(44 + 54 * (k - 1), 88) = ""
                End If

                If Left(ObjDT12(0).Item("費用額4").ToString, 1) = 0 Then
                    .Cells(45 + 54 * (k - 1), 73) = ""
                    .Cells(45 + 54 * (k - 1), 76) = ""
                    .Cells(45 + 54 * (k - 1), 79) = ""
                    .Cells(45 + 54 * (k - 1), 82) = ""
                    .Cells(45 + 54 * (k - 1), 85) = ""
                    .Cells(45 + 54 * (k - 1), 88) = ""
                End If
            Next
            ' The insurance share uses the same six-box layout in columns 91 to 106, with the same
            ' blanking when the text starts with 0.
            For l = 1 To 2
                ' For 98000 the text is five characters long, so column 91 stays blank and columns
                ' 94 to 106 get 9, 8, 0, 0 and 0.
                If IsDBNull(ObjDT12(0).Item("保険分1").ToString) = False Then
                    ' Column 91 is filled only when the insurance share text has six characters.
                    .Cells(42 + 54 * (l - 1), 91) = IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 6, Left(ObjDT12(0).Item("保険分1").ToString, 1), "")
                    .Cells(42 + 54 * (l - 1), 94) = IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 6, Mid(ObjDT12(0).Item("保険分1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 5, Left(ObjDT12(0).Item("保険分1").ToString, 1), ""))
                    .Cells(42 + 54 * (l - 1), 97) = IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 6, Mid(ObjDT12(0).Item("保険分1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 5, Mid(ObjDT12(0).Item("保険分1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 4, Left(ObjDT12(0).Item("保険分1").ToString, 1), "")))
                    .Cells(42 + 54 * (l - 1), 100) = IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 6, Mid(ObjDT12(0).Item("保険分1").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 5, Mid(ObjDT12(0).Item("保険分1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 4, Mid(ObjDT12(0).Item("保険分1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 3, Left(ObjDT12(0).Item("保険分1").ToString, 1), ""))))
                    .Cells(42 + 54 * (l - 1), 103) = IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 6, Mid(ObjDT12(0).Item("保険分1").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 5, Mid(ObjDT12(0).Item("保険分1").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 4, Mid(ObjDT12(0).Item("保険分1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 3, Mid(ObjDT12(0).Item("保険分1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分1").ToString) = 2, Left(ObjDT12(0).Item("保険分1").ToString, 1), "")))))
                    ' A zero share blanks the ones box here, and the blanking step below then
                    ' clears the other five boxes of the entry.
                    .Cells(42 + 54 * (l - 1), 106) = IIf(ObjDT12(0).Item("保険分1") = 0, "", Right(ObjDT12(0).Item("保険分1").ToString, 1))

                End If
                If IsDBNull(ObjDT12(0).Item("保険分2").ToString) = False Then
                    .Cells(43 + 54 * (l - 1), 91) = IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 6, Left(ObjDT12(0).Item("保険分2").ToString, 1), "")
                    .Cells(43 + 54 * (l - 1), 94) = IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 6, Mid(ObjDT12(0).Item("保険分2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 5, Left(ObjDT12(0).Item("保険分2").ToString, 1), ""))
                    .Cells(43 + 54 * (l - 1), 97) = IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 6, Mid(ObjDT12(0).Item("保険分2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 5, Mid(ObjDT12(0).Item("保険分2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 4, Left(ObjDT12(0).Item("保険分2").ToString, 1), "")))
                    .Cells(43 + 54 * (l - 1), 100) = IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 6, Mid(ObjDT12(0).Item("保険分2").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 5, Mid(ObjDT12(0).Item("保険分2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 4, Mid(ObjDT12(0).Item("保険分2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 3, Left(ObjDT12(0).Item("保険分2").ToString, 1), ""))))
                    .Cells(43 + 54 * (l - 1), 103) = IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 6, Mid(ObjDT12(0).Item("保険分2").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 5, Mid(ObjDT12(0).Item("保険分2").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 4, Mid(ObjDT12(0).Item("保険分2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 3, Mid(ObjDT12(0).Item("保険分2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分2").ToString) = 2, Left(ObjDT12(0).Item("保険分2").ToString, 1), "")))))
                    .Cells(43 + 54 * (l - 1), 106) = IIf(ObjDT12(0).Item("保険分2") = 0, "", Right(ObjDT12(0).Item("保険分2").ToString, 1))
                End If
                If IsDBNull(ObjDT12(0).Item("保険分3").ToString) = False Then
                    .Cells(44 + 54 * (l - 1), 91) = IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 6, Left(ObjDT12(0).Item("保険分3").ToString, 1), "")
                    .Cells(44 + 54 * (l - 1), 94) = IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 6, Mid(ObjDT12(0).Item("保険分3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 5, Left(ObjDT12(0).Item("保険分3").ToString, 1), ""))
                    .Cells(44 + 54 * (l - 1), 97) = IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 6, Mid(ObjDT12(0).Item("保険分3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 5, Mid(ObjDT12(0).Item("保険分3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 4, Left(ObjDT12(0).Item("保険分3").ToString, 1), "")))
                    .Cells(44 + 54 * (l - 1), 100) = IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 6, Mid(ObjDT12(0).Item("保険分3").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 5, Mid(ObjDT12(0).Item("保険分3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 4, Mid(ObjDT12(0).Item("保険分3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 3, Left(ObjDT12(0).Item("保険分3").ToString, 1), ""))))
                    .Cells(44 + 54 * (l - 1), 103) = IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 6, Mid(ObjDT12(0).Item("保険分3").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 5, Mid(ObjDT12(0).Item("保険分3").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 4, Mid(ObjDT12(0).Item("保険分3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 3, Mid(ObjDT12(0).Item("保険分3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分3").ToString) = 2, Left(ObjDT12(0).Item("保険分3").ToString, 1), "")))))
                    .Cells(44 + 54 * (l - 1), 106) = IIf(ObjDT12(0).Item("保険分3") = 0, "", Right(ObjDT12(0).Item("保険分3").ToString, 1))
                End If
                ' The fourth insurance entry uses row 45 of the first copy, the last entry row
                ' before the totals on row 46.
                If IsDBNull(ObjDT12(0).Item("保険分4").ToString) = False Then
                    .Cells(45 + 54 * (l - 1), 91) = IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 6, Left(ObjDT12(0).Item("保険分4").ToString, 1), "")
                    .Cells(45 + 54 * (l - 1), 94) = IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 6, Mid(ObjDT12(0).Item("保険分4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 5, Left(ObjDT12(0).Item("保険分4").ToString, 1), ""))
                    .Cells(45 + 54 * (l - 1), 97) = IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 6, Mid(ObjDT12(0).Item("保険分4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 5, Mid(ObjDT12(0).Item("保険分4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 4, Left(ObjDT12(0).Item("保険分4").ToString, 1), "")))
                    .Cells(45 + 54 * (l - 1), 100) = IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 6, Mid(ObjDT12(0).Item("保険分4").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 5, Mid(ObjDT12(0).Item("保険分4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 4, Mid(ObjDT12(0).Item("保険分4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 3, Left(ObjDT12(0).Item("保険分4").ToString, 1), ""))))
                    .Cells(45 + 54 * (l - 1), 103) = IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 6, Mid(ObjDT12(0).Item("保険分4").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 5, Mid(ObjDT12(0).Item("保険分4").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 4, Mid(ObjDT12(0).Item("保険分4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 3, Mid(ObjDT12(0).Item("保険分4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分4").ToString) = 2, Left(ObjDT12(0).Item("保険分4").ToString, 1), "")))))
                    .Cells(45 + 54 * (l - 1), 106) = IIf(ObjDT12(0).Item("保険分4") = 0, "", Right(ObjDT12(0).Item("保険分4").ToString, 1))
                End If
                ' Blanking runs after all four entries are written and overrides any entry whose
                ' text starts with 0.
                If Left(ObjDT12(0).Item("保険分1").ToString, 1) = 0 Then
                    ' Each of these six writes clears exactly one of the six columns written
                    ' above, so the two column lists must stay in step.
                    .Cells(42 + 54 * (l - 1), 91) = ""
                    .Cells(42 + 54 * (l - 1), 94) = ""
                    .Cells(42 + 54 * (l - 1), 97) = ""
                    .Cells(42 + 54 * (l - 1), 100) = ""
                    .Cells(42 + 54 * (l - 1), 103) = ""
                    .Cells(42 + 54 * (l - 1), 106) = ""
                End If
                If Left(ObjDT12(0).Item("保険分2").ToString, 1) = 0 Then
                    .Cells(43 + 54 * (l - 1), 91) = ""
                    .Cells(43 + 54 * (l - 1), 94) = ""
                    .Cells(43 + 54 * (l - 1), 97) = ""
                    .Cells(43 + 54 * (l - 1), 100) = ""
                    .Cells(43 + 54 * (l - 1), 103) = ""
                    .Cells(43 + 54 * (l - 1), 106) = ""
                End If
                If Left(ObjDT12(0).Item("保険分3").ToString, 1) = 0 Then
                    .Cells(44 + 54 * (l - 1), 91) = ""
                    .Cells(44 + 54 * (l - 1), 94) = ""
                    .Cells(44 + 54 * (l - 1), 97) = ""
                    .Cells(44 + 54 * (l - 1), 100) = ""
                    .Cells(44 + 54 * (l - 1), 103) = ""
                    .Cells(44 + 54 * (l - 1), 106) = ""
                End If
                ' This is the last blanking test. The four tests do not depend on one another, so
                ' their order among themselves does not matter, only that they follow all the
                ' digit writes.
                If Left(ObjDT12(0).Item("保険分4").ToString, 1) = 0 Then
                    .Cells(45 + 54 * (l - 1), 91) = ""
                    .Cells(45 + 54 * (l - 1), 94) = ""
                    .Cells(45 + 54 * (l - 1), 97) = ""
                    .Cells(45 + 54 * (l - 1), 100) = ""
                    .Cells(45 + 54 * (l - 1), 103) = ""
                    .Cells(45 + 54 * (l - 1), 106) = ""
                End If
            Next
            ' The user's share allows five digits, in columns 130 to 142. There is no blanking
            ' step for it, but a zero still prints nothing through the zero check on the ones box.
            For m = 1 To 2
                ' The user's share has five boxes, one fewer than the cost and insurance fields. A
                ' six-digit value therefore matches no length and prints only its last digit, in
                ' column 142.
                If IsDBNull(ObjDT12(0).Item("利用者負担額1").ToString) = False Then
                    ' 12345 fills columns 130 to 142 with 1, 2, 3, 4 and 5, while 800 leaves
                    ' columns 130 and 133 blank.
                    .Cells(42 + 54 * (m - 1), 130) = IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 5, Left(ObjDT12(0).Item("利用者負担額1").ToString, 1), "")
                    ' Column 133 takes the second of five characters or the first of four.
                    .Cells(42 + 54 * (m - 1), 133) = IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 4, Left(ObjDT12(0).Item("利用者負担額1").ToString, 1), ""))
                    .Cells(42 + 54 * (m - 1), 136) = IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 3, Left(ObjDT12(0).Item("利用者負担額1").ToString, 1), "")))
                    ' Column 139 is the tens box and holds the second-to-last character for
                    ' lengths 2 to 5. For 800 it gets 0.
                    .Cells(42 + 54 * (m - 1), 139) = IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 3, Mid(ObjDT12(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額1").ToString) = 2, Left(ObjDT12(0).Item("利用者負担額1").ToString, 1), ""))))
                    ' For 800 the ones box gets 0 because the value is not zero. Only a stored
                    ' zero leaves this box blank.
                    .Cells(42 + 54 * (m - 1), 142) = IIf(ObjDT12(0).Item("利用者負担額1") = 0, "", Right(ObjDT12(0).Item("利用者負担額1").ToString, 1))
                End If
                If IsDBNull(ObjDT12(0).Item("利用者負担額2").ToString) = False Then
                    .Cells(43 + 54 * (m - 1), 130) = IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 5, Left(ObjDT12(0).Item("利用者負担額2").ToString, 1), "")
                    .Cells(43 + 54 * (m - 1), 133) = IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 4, Left(ObjDT12(0).Item("利用者負担額2").ToString, 1), ""))
                    .Cells(43 + 54 * (m - 1), 136) = IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 3, Left(ObjDT12(0).Item("利用者負担額2").ToString, 1), "")))
                    .Cells(43 + 54 * (m - 1), 139) = IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 3, Mid(ObjDT12(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額2").ToString) = 2, Left(ObjDT12(0).Item("利用者負担額2").ToString, 1), ""))))
                    .Cells(43 + 54 * (m - 1), 142) = IIf(ObjDT12(0).Item("利用者負担額2") = 0, "", Right(ObjDT12(0).Item("利用者負担額2").ToString, 1))
                End If
                If IsDBNull(ObjDT12(0).Item("利用者負担額3").ToString) = False Then
                    .Cells(44 + 54 * (m - 1), 130) = IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 5, Left(ObjDT12(0).Item("利用者負担額3").ToString, 1), "")
                    .Cells(44 + 54 * (m - 1), 133) = IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 4, Left(ObjDT12(0).Item("利用者負担額3").ToString, 1), ""))
                    .Cells(44 + 54 * (m - 1), 136) = IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 3, Left(ObjDT12(0).Item("利用者負担額3").ToString, 1), "")))
                    .Cells(44 + 54 * (m - 1), 139) = IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 3, Mid(ObjDT12(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額3").ToString) = 2, Left(ObjDT12(0).Item("利用者負担額3").ToString, 1), ""))))
                    .Cells(44 + 54 * (m - 1), 142) = IIf(ObjDT12(0).Item("利用者負担額3") = 0, "", Right(ObjDT12(0).Item("利用者負担額3").ToString, 1))
                End If
                ' The m loop writes the fourth user's share entry to row 45 and then to row 99.
                If IsDBNull(ObjDT12(0).Item("利用者負担額4").ToString) = False Then
                    .Cells(45 + 54 * (m - 1), 130) = IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 5, Left(ObjDT12(0).Item("利用者負担額4").ToString, 1), "")
                    .Cells(45 + 54 * (m - 1), 133) = IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 4, Left(ObjDT12(0).Item("利用者負担額4").ToString, 1), ""))
                    .Cells(45 + 54 * (m - 1), 136) = IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 3, Left(ObjDT12(0).Item("利用者負担額4").ToString, 1), "")))
                    .Cells(45 + 54 * (m - 1), 139) = IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 3, Mid(ObjDT12(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額4").ToString) = 2, Left(ObjDT12(0).Item("利用者負担額4").ToString, 1), ""))))
                    .Cells(45 + 54 * (m - 1), 142) = IIf(ObjDT12(0).Item("利用者負担額4") = 0, "", Right(ObjDT12(0).Item("利用者負担額4").ToString, 1))
                End If
            Next
            ' The cost total goes on row 46 (row 100 on the second copy), in the same columns as
            ' the per-entry costs.
            For n = 1 To 2
                ' For 210000 all six boxes fill, with 2, 1, 0, 0, 0 and 0.
                If IsDBNull(ObjDT12(0).Item("費用額合計").ToString) = False Then
                    ' These are the same six columns as the per-entry costs, so the total's digits
                    ' sit directly below the entries' digits.
                    .Cells(46 + 54 * (n - 1), 73) = IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 6, Left(ObjDT12(0).Item("費用額合計").ToString, 1), "")
                    .Cells(46 + 54 * (n - 1), 76) = IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 6, Mid(ObjDT12(0).Item("費用額合計").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 5, Left(ObjDT12(0).Item("費用額合計").ToString, 1), ""))
                    .Cells(46 + 54 * (n - 1), 79) = IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 6, Mid(ObjDT12(0).Item("費用額合計").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 5, Mid(ObjDT12(0).Item("費用額合計").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 4, Left(ObjDT12(0).Item("費用額合計").ToString, 1), "")))
                    .Cells(46 + 54 * (n - 1), 82) = IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 6, Mid(ObjDT12(0).Item("費用額合計").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 5, Mid(ObjDT12(0).Item("費用額合計").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 4, Mid(ObjDT12(0).Item("費用額合計").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 3, Left(ObjDT12(0).Item("費用額合計").ToString, 1), ""))))
                    .Cells(46 + 54 * (n - 1), 85) = IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 6, Mid(ObjDT12(0).Item("費用額合計").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 5, Mid(ObjDT12(0).Item("費用額合計").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 4, Mid(ObjDT12(0).Item("費用額合計").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 3, Mid(ObjDT12(0).Item("費用額合計").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("費用額合計").ToString) = 2, Left(ObjDT12(0).Item("費用額合計").ToString, 1), "")))))
                    ' A total equal to zero leaves the ones box blank, and the blanking step below
                    ' then clears the other boxes.
                    .Cells(46 + 54 * (n - 1), 88) = IIf(ObjDT12(0).Item("費用額合計") = 0, "", Right(ObjDT12(0).Item("費用額合計").ToString, 1))
                End If
                '制御用
                If Left(ObjDT12(0).Item("費用額合計").ToString, 1) = 0 Then
                    ' Like the per-entry costs, the total is blanked when its text starts with 0,
                    ' and this must come after the digit writes.
                    .Cells(46 + 54 * (n - 1), 73) = ""
                    .Cells(46 + 54 * (n - 1), 76) = ""
                    .Cells(46 + 54 * (n - 1), 79) = ""
                    .Cells(46 + 54 * (n - 1), 82) = ""
                    .Cells(46 + 54 * (n - 1), 85) = ""
                    .Cells(46 + 54 * (n - 1), 88) = ""
                End If
            Next
            ' The user's share total goes on row 46 (row 100 on the second copy), in five boxes in
            ' columns 130 to 142.
            For o = 1 To 2
                ' This total has no blanking step. For a zero the text "0" is one character long,
                ' so the four upper boxes are written blank and the zero check blanks the ones
                ' box.
                If IsDBNull(ObjDT12(0).Item("利用者負担額合計").ToString) = False Then
                    ' Column 130 is filled only for a five-character total.
                    .Cells(46 + 54 * (o - 1), 130) = IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 5, Left(ObjDT12(0).Item("利用者負担額合計").ToString, 1), "")
                    .Cells(46 + 54 * (o - 1), 133) = IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 4, Left(ObjDT12(0).Item("利用者負担額合計").ToString, 1), ""))
                    .Cells(46 + 54 * (o - 1), 136) = IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 3, Left(ObjDT12(0).Item("利用者負担額合計").ToString, 1), "")))
                    .Cells(46 + 54 * (o - 1), 139) = IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 5, Mid(ObjDT12(0).Item("利用者負担額合計").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 4, Mid(ObjDT12(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 3, Mid(ObjDT12(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("利用者負担額合計").ToString) = 2, Left(ObjDT12(0).Item("利用者負担額合計").ToString, 1), ""))))
                    ' For 45 the ones box gets 5 and column 139 gets 4, while columns 130 to 136
                    ' stay blank.
                    .Cells(46 + 54 * (o - 1), 142) = IIf(ObjDT12(0).Item("利用者負担額合計") = 0, "", Right(ObjDT12(0).Item("利用者負担額合計").ToString, 1))
                End If
            Next
            ' The insurance claim goes on row 47 (row 101 on the second copy), in the insurance
            ' columns 91 to 106.
            For p = 1 To 2
                ' For 123456 columns 91 to 106 receive 1, 2, 3, 4, 5 and 6.
                If IsDBNull(ObjDT12(0).Item("保険分請求額").ToString) = False Then
                    ' The claim uses the insurance columns 91 to 106 but sits on row 47, one row
                    ' below the totals on row 46.
                    .Cells(47 + 54 * (p - 1), 91) = IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 6, Left(ObjDT12(0).Item("保険分請求額").ToString, 1), "")
                    .Cells(47 + 54 * (p - 1), 94) = IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 6, Mid(ObjDT12(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 5, Left(ObjDT12(0).Item("保険分請求額").ToString, 1), ""))
                    .Cells(47 + 54 * (p - 1), 97) = IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 6, Mid(ObjDT12(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 5, Mid(ObjDT12(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 4, Left(ObjDT12(0).Item("保険分請求額").ToString, 1), "")))
                    .Cells(47 + 54 * (p - 1), 100) = IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 6, Mid(ObjDT12(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 5, Mid(ObjDT12(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 4, Mid(ObjDT12(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 3, Left(ObjDT12(0).Item("保険分請求額").ToString, 1), ""))))
                    .Cells(47 + 54 * (p - 1), 103) = IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 6, Mid(ObjDT12(0).Item("保険分請求額").ToString, 5, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 5, Mid(ObjDT12(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 4, Mid(ObjDT12(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 3, Mid(ObjDT12(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(ObjDT12(0).Item("保険分請求額").ToString) = 2, Left(ObjDT12(0).Item("保険分請求額").ToString, 1), "")))))
                    ' A claim of zero blanks the ones box here, and the step below clears the
                    ' other five boxes.
                    .Cells(47 + 54 * (p - 1), 106) = IIf(ObjDT12(0).Item("保険分請求額") = 0, "", Right(ObjDT12(0).Item("保険分請求額").ToString, 1))
                End If
                '制御用
                If Left(ObjDT12(0).Item("保険分請求額").ToString, 1) = 0 Then
                    ' Blanks the claim row when its text starts with 0, overriding the digits
                    ' written just above.
                    .Cells(47 + 54 * (p - 1), 91) = ""
                    .Cells(47 + 54 * (p - 1), 94) = ""
                    .Cells(47 + 54 * (p - 1), 97) = ""
                    .Cells(47 + 54 * (p - 1), 100) = ""
                    .Cells(47 + 54 * (p - 1), 103) = ""
                    .Cells(47 + 54 * (p - 1), 106) = ""
                End If
            Next
            ' The rate is printed on row 50 (row 104 on the second copy) as a percentage to one
            ' decimal place, tens, ones and tenths in columns 27, 31 and 35, so 0.5 gives 5, 0
            ' and 0, and 0.25 gives 2, 5 and 0.
            For s = 1 To 2
                ' The rate is read as text several times below and multiplied by 100, which makes
                ' VB convert that text to a number each time.
                If IsDBNull(ObjDT12(0).Item("軽減率").ToString) = False Then
                    ' Column 23 gets "1" only when the rate is exactly 1.
                    .Cells(50 + 54 * (s - 1), 23) = IIf(ObjDT12(0).Item("軽減率").ToString = 1, "1", "")
                    ' Formatting with "000.0" pads to three integer digits and rounds to one
                    ' decimal place, so 0.1234 becomes "012.3" and this box, which takes the
                    ' second character, gets 1.
                    .Cells(50 + 54 * (s - 1), 27) = IIf(ObjDT12(0).Item("軽減率").ToString = 0, "", Mid(Format(ObjDT12(0).Item("軽減率").ToString * 100, "000.0"), 2, 1))
                    ' The third character is the ones digit of the percentage, so for 0.1234 this
                    ' box gets 2.
                    .Cells(50 + 54 * (s - 1), 31) = IIf(ObjDT12(0).Item("軽減率").ToString = 0, "", Mid(Format(ObjDT12(0).Item("軽減率").ToString * 100, "000.0"), 3, 1))
                    ' The last character is the tenths digit, so for 0.1234 this box gets 3. A
                    ' rate of 0 leaves all three boxes and column 23 blank.
                    .Cells(50 + 54 * (s - 1), 35) = IIf(ObjDT12(0).Item("軽減率").ToString = 0, "", Right(Format(ObjDT12(0).Item("軽減率").ToString * 100, "000.0"), 1))
                End If
            Next
        End With


        '閉じる処理
        varXlApp.DisplayAlerts = False
        ' Excel version 12 is Excel 2007, the first to save .xlsx. With an older Excel, nothing is
        ' saved or closed here.
        If varXlApp.Version >= 12 Then
            Dim PATH2 As String
            ' Environment.SpecialFolder.MyDocuments and Personal are the same enum value, so PATH2
            ' equals the path the workbook was opened from, and SaveAs writes over that same file.
            PATH2 = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\施設サービス介護給付費明細書（様式第八複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' DisplayAlerts is off, so an existing file of the same name in My Documents is
            ' overwritten without a prompt. The active workbook is the one opened above, because
            ' this Excel instance was started here and opened only that file.
            varXlApp.ActiveWorkbook.SaveAs(PATH2)
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' After SaveAs, the workbook's path is the My Documents file, so Close(True) saves there
            ' again.
            varXlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are switched back on here only when the run succeeds. The Finally block turns
        ' them off again before Quit.
        varXlApp.DisplayAlerts = True
        Finally
            ' The connection is disposed only if it was created. If opening the workbook failed
            ' first, ObjFld12 is still Nothing and this test skips it.
            If ObjFld12 IsNot Nothing Then ObjFld12.Dispose()
            ' Quit with alerts on would prompt about unsaved changes, for example when the version
            ' check skipped SaveAs. Alerts are therefore turned off first on every path.
            varXlApp.DisplayAlerts = False
            ' Quit runs on every path through the Try, so the hidden Excel instance is asked to
            ' close even when filling or saving threw an exception.
            varXlApp.Quit()
            帳票様式第八複数公費3作成.MRComObject(varXlBook)
            帳票様式第八複数公費3作成.MRComObject(varXlBooks)
            帳票様式第八複数公費3作成.MRComObject(varXlApp)
        End Try

    End Sub

End Module
