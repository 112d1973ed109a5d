' Builds a two-copy printed form by filling the first worksheet of an existing workbook. The
' workbook is taken from the user's Documents folder, under a name built from the form's name and
' month fields. One row of the Access table 様式第二 is read, selected by month and 整理番号. Its amounts
' are split into one character per cell, and the rows of DataGridView2 on the form follow, each
' value written twice, 62 rows apart. The workbook is then saved back under the same name, and the
' Excel COM objects are passed to MRComObject from innermost to outermost before Excel quits.
Partial Module 帳票サービス提供証明書2複数公費2作成

    ''' <summary>
    ''' Reads 提供サービス_実績フォロー directly, so that form must be loaded and must hold the name, month,
    ''' 整理番号 and grid rows before this is called.
    ''' </summary>
    Public Sub 様式第二5()

        Dim cnAccess As OleDb.OleDbConnection
        Dim daAccess As OleDb.OleDbDataAdapter
        Dim dtAccess As DataTable
        ' Workbooks, Sheets and the Worksheet are each held in a variable of their own, so that
        ' each one can be handed to MRComObject separately at the end.
        Dim oApp As Microsoft.Office.Interop.Excel.Application
        Dim oBook As Microsoft.Office.Interop.Excel.Workbook
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim oSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim myBook As String

        ' Starts a new, separate Excel instance on every call rather than attaching to one that is
        ' already running.
        oApp = New Microsoft.Office.Interop.Excel.Application

        oBooks = oApp.Workbooks
        ' The template is looked up in Documents under the same name as the output file,
        ' built from the name and month on the form. That file must already exist, or Open raises
        ' an error before anything is written.
        myBook = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書2複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" _
                 & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"


        ' The third argument of Workbooks.Open is ReadOnly, so the workbook opens for editing. The
        ' result is saved back to the same path further down.
        oBook = oBooks.Open(myBook, , False)

        ' Only the first worksheet, by position, is filled; any other sheets in the template are
        ' left as they are.
        oSheets = oBook.Worksheets
        oSheet = CType(oSheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)


        '表示 False

        oApp.Visible = False


        ' The instance stays hidden for the whole run, so any Excel dialog would not be seen;
        ' DisplayAlerts is switched off later, around the save.
        oApp.Visible = False
        ' The Jet 4.0 OLE DB provider exists only as 32-bit, so the process must run as x86 to
        ' open this .mdb file.
        cnAccess = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                                   "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        '     AccessのDBファイル名を指定して開く()
        cnAccess.Open()

        ' 実施年月 goes in through a parameter, but 整理番号 is concatenated after Val, which keeps only
        ' the leading number: "12ab" becomes 12, and text with no leading digits becomes 0.
        daAccess = New OleDb.OleDbDataAdapter( _
                                    "SELECT * FROM 様式第二 WHERE 実施年月=?" & _
                                    " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnAccess)
        ' OLE DB binds parameters by position, so this value fills the single "?" and the name
        ' given here has no effect on the binding.
        daAccess.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dtAccess = New DataTable

        ' Every later read uses dtAccess(0), so the query must return at least one row; only the
        ' first row is used, and any others are ignored.
        daAccess.Fill(dtAccess)

        ' All cell writes below address oSheet by (row, column). The form is laid out twice, and
        ' the second copy sits 62 rows below the first.
        With oSheet


            ' nIndex 1 and 2 give rows 59 and 121 (59 + 62 × (nIndex − 1)), so the same digits go
            ' into both copies.
            For nIndex As Integer = 1 To 2
                '公費１

                If Not IsDBNull(dtAccess(0)("受領すべき利用者負担の総額65").ToString) Then

                    ' Six cells, 4 columns apart (47 to 67), show the amount right-aligned, one
                    ' digit per cell; this leftmost cell gets a digit only for a six-digit value.
                    ' The comparison with 0 is numeric, so when 軽減率 is zero, all six cells are set
                    ' to "". Example: "12345" gives 47 "", 51 "1", 55 "2", 59 "3", 63 "4", 67 "5".
                    .Cells(59 + (62 * (nIndex - 1)), 47).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                              IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 6, _
                                 Left(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 1), ""))

                    ' Second slot: this takes character 2 of a six-digit value or character 1 of a
                    ' five-digit value, and is blank for anything shorter.
                    .Cells(59 + (62 * (nIndex - 1)), 51).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                               IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 6, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 2, 1), _
                                 IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 5, Left(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 1), "")))

                    ' Third slot, counted from the right as the fourth digit: for "345" it is
                    ' blank, because that value starts at column 59.
                    .Cells(59 + (62 * (nIndex - 1)), 55).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                    IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 6, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 3, 1), _
                                    IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 5, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 2, 1), _
                                    IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 4, Left(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 1), ""))))

                    ' Fourth slot: for length 3 it takes the first character, so "345" lands in
                    ' 59, 63, 67 as "3", "4", "5".
                    .Cells(59 + (62 * (nIndex - 1)), 59).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                               IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 6, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 4, 1), _
                               IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 5, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 3, 1), _
                               IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 4, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 2, 1), _
                               IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 3, Left(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 1), "")))))

                    ' Fifth slot: a two-digit value such as "45" puts "4" here and "5" in column
                    ' 67.
                    .Cells(59 + (62 * (nIndex - 1)), 63).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                   IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 6, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 5, 1), _
                                   IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 5, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 4, 1), _
                                   IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 4, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 3, 1), _
                                   IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 3, Mid(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 2, 1), _
                                   IIf(Len(dtAccess(0)("受領すべき利用者負担の総額65").ToString) = 2, Left(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 1), ""))))))

                    ' The last slot always gets the last character whatever the length, so a value
                    ' longer than six digits shows only its final digit, with every other slot
                    ' blank.
                    .Cells(59 + (62 * (nIndex - 1)), 67).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                           Right(dtAccess(0)("受領すべき利用者負担の総額65").ToString, 1))
                End If
            Next

            ' Uses the same six-slot, right-aligned layout as the block above, for 軽減額65, in
            ' columns 71 to 91 of rows 59 and 121. It is also blanked when 軽減率 is zero.
            For nIndex As Integer = 1 To 2
                ' 軽減額
                If Not IsDBNull(dtAccess(0)("軽減額65").ToString) Then


                    ' The leftmost slot is filled only for a six-digit value; for example, "3000"
                    ' leaves 71 and 75 blank and fills 79 to 91 with "3", "0", "0", "0".
                    .Cells(59 + (62 * (nIndex - 1)), 71).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                              IIf(Len(dtAccess(0)("軽減額65").ToString) = 6, Left(dtAccess(0)("軽減額65").ToString, 1), ""))

                    ' Takes character 2 of a six-digit value or character 1 of a five-digit value.
                    .Cells(59 + (62 * (nIndex - 1)), 75).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                               IIf(Len(dtAccess(0)("軽減額65").ToString) = 6, Mid(dtAccess(0)("軽減額65").ToString, 2, 1), _
                                 IIf(Len(dtAccess(0)("軽減額65").ToString) = 5, Left(dtAccess(0)("軽減額65").ToString, 1), "")))


                    ' Takes the digit that sits fourth from the right.
                    .Cells(59 + (62 * (nIndex - 1)), 79).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                    IIf(Len(dtAccess(0)("軽減額65").ToString) = 6, Mid(dtAccess(0)("軽減額65").ToString, 3, 1), _
                                    IIf(Len(dtAccess(0)("軽減額65").ToString) = 5, Mid(dtAccess(0)("軽減額65").ToString, 2, 1), _
                                    IIf(Len(dtAccess(0)("軽減額65").ToString) = 4, Left(dtAccess(0)("軽減額65").ToString, 1), ""))))


                    ' Takes the digit that sits third from the right; length 3 starts here.
                    .Cells(59 + (62 * (nIndex - 1)), 83).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                               IIf(Len(dtAccess(0)("軽減額65").ToString) = 6, Mid(dtAccess(0)("軽減額65").ToString, 4, 1), _
                               IIf(Len(dtAccess(0)("軽減額65").ToString) = 5, Mid(dtAccess(0)("軽減額65").ToString, 3, 1), _
                               IIf(Len(dtAccess(0)("軽減額65").ToString) = 4, Mid(dtAccess(0)("軽減額65").ToString, 2, 1), _
                               IIf(Len(dtAccess(0)("軽減額65").ToString) = 3, Left(dtAccess(0)("軽減額65").ToString, 1), "")))))


                    ' Takes the digit that sits second from the right; length 2 starts here.
                    .Cells(59 + (62 * (nIndex - 1)), 87).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                IIf(Len(dtAccess(0)("軽減額65").ToString) = 6, Mid(dtAccess(0)("軽減額65").ToString, 5, 1), _
                                IIf(Len(dtAccess(0)("軽減額65").ToString) = 5, Mid(dtAccess(0)("軽減額65").ToString, 4, 1), _
                                IIf(Len(dtAccess(0)("軽減額65").ToString) = 4, Mid(dtAccess(0)("軽減額65").ToString, 3, 1), _
                                IIf(Len(dtAccess(0)("軽減額65").ToString) = 3, Mid(dtAccess(0)("軽減額65").ToString, 2, 1), _
                                IIf(Len(dtAccess(0)("軽減額65").ToString) = 2, Left(dtAccess(0)("軽減額65").ToString, 1), ""))))))


                    ' Always takes the final character unless 軽減率 is zero, so a one-digit 軽減額65
                    ' appears only in column 91.
                    .Cells(59 + (62 * (nIndex - 1)), 91).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", Right(dtAccess(0)("軽減額65").ToString, 1))

                End If

            Next


            ' Writes 軽減後利用者負担額65 into columns 95 to 115, using the same six right-aligned slots
            ' and the same zero-rate blanking as the two blocks above.
            For nIndex As Integer = 1 To 2
                If Not IsDBNull(dtAccess(0)("軽減後利用者負担額65").ToString) Then

                    '　軽減後利用者負担額
                    .Cells(59 + (62 * (nIndex - 1)), 95).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                               IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 6, Left(dtAccess(0)("軽減後利用者負担額65").ToString, 1), ""))

                    ' Second slot: used by six- and five-digit values.
                    .Cells(59 + (62 * (nIndex - 1)), 99).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                       IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 6, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 2, 1), _
                                       IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 5, Left(dtAccess(0)("軽減後利用者負担額65").ToString, 1), "")))

                    ' Third slot: used by lengths 6, 5 and 4.
                    .Cells(59 + (62 * (nIndex - 1)), 103).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                       IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 6, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 3, 1), _
                                       IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 5, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 2, 1), _
                                       IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 4, Left(dtAccess(0)("軽減後利用者負担額65").ToString, 1), ""))))

                    ' Fourth slot: used by lengths 6 down to 3.
                    .Cells(59 + (62 * (nIndex - 1)), 107).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                    IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 6, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 4, 1), _
                                    IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 5, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 3, 1), _
                                    IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 4, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 2, 1), _
                                    IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 3, Left(dtAccess(0)("軽減後利用者負担額65").ToString, 1), "")))))


                    ' Fifth slot: used by lengths 6 down to 2.
                    .Cells(59 + (62 * (nIndex - 1)), 111).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                   IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 6, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 5, 1), _
                                   IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 5, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 4, 1), _
                                   IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 4, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 3, 1), _
                                   IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 3, Mid(dtAccess(0)("軽減後利用者負担額65").ToString, 2, 1), _
                                   IIf(Len(dtAccess(0)("軽減後利用者負担額65").ToString) = 2, Left(dtAccess(0)("軽減後利用者負担額65").ToString, 1), ""))))))

                    ' Units digit: written for every length unless 軽減率 is zero.
                    .Cells(59 + (62 * (nIndex - 1)), 115).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", Right(dtAccess(0)("軽減後利用者負担額65").ToString, 1))

                End If
            Next

            ' Copies 備考65 as a whole string into column 119 of rows 59 and 121, without splitting
            ' it into digits. It is not tied to 軽減率, so it is written even when the rate is zero.
            For nIndex As Integer = 1 To 2

                ' 備考
                .Cells(59 + (62 * (nIndex - 1)), 119).Value = IIf(IsDBNull(dtAccess(0)("備考65").ToString), "", dtAccess(0)("備考65").ToString)

            Next

            'end 公費１
            For nIndex As Integer = 1 To 2
                '公費2
                If Not IsDBNull(dtAccess(0)("受領すべき利用者負担の総額74").ToString) Then

                    ' This second set uses the 74-suffixed columns and shifts the target rows to
                    ' 60 and 122. The column positions (47 to 67) and the zero-rate blanking are
                    ' the same as for the 65 set.
                    .Cells(60 + (62 * (nIndex - 1)), 47).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 6, Left(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 1), ""))

                    ' Second slot: this takes character 2 of a six-digit value or character 1 of a
                    ' five-digit value.
                    .Cells(60 + (62 * (nIndex - 1)), 51).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                               IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 6, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 2, 1), _
                                  IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 5, Left(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 1), "")))

                    ' Third slot: this takes the digit that sits fourth from the right.
                    .Cells(60 + (62 * (nIndex - 1)), 55).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                       IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 6, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 3, 1), _
                                       IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 5, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 2, 1), _
                                       IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 4, Left(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 1), ""))))

                    ' Fourth slot: a three-digit value begins here.
                    .Cells(60 + (62 * (nIndex - 1)), 59).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                       IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 6, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 4, 1), _
                                       IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 5, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 3, 1), _
                                       IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 4, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 2, 1), _
                                       IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 3, Left(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 1), "")))))

                    ' Fifth slot: a two-digit value begins here.
                    .Cells(60 + (62 * (nIndex - 1)), 63).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                     IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 6, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 5, 1), _
                                     IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 5, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 4, 1), _
                                     IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 4, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 3, 1), _
                                     IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 3, Mid(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 2, 1), _
                                     IIf(Len(dtAccess(0)("受領すべき利用者負担の総額74").ToString) = 2, Left(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 1), ""))))))

                    ' Final digit: this is written for any length, including values longer than
                    ' six digits.
                    .Cells(60 + (62 * (nIndex - 1)), 67).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                           Right(dtAccess(0)("受領すべき利用者負担の総額74").ToString, 1))
                End If
            Next


            ' Writes 軽減額74 into columns 71 to 91 of rows 60 and 122, mirroring the 軽減額65 block one
            ' row lower.
            For nIndex As Integer = 1 To 2
                '   軽減額
                If Not IsDBNull(dtAccess(0)("軽減額74").ToString) Then


                    ' Leftmost slot: this is filled only when 軽減額74 has six characters.
                    .Cells(60 + (62 * (nIndex - 1)), 71).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                             IIf(Len(dtAccess(0)("軽減額74").ToString) = 6, Left(dtAccess(0)("軽減額74").ToString, 1), ""))

                    ' Takes character 2 at length 6 or character 1 at length 5.
                    .Cells(60 + (62 * (nIndex - 1)), 75).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                              IIf(Len(dtAccess(0)("軽減額74").ToString) = 6, Mid(dtAccess(0)("軽減額74").ToString, 2, 1), _
                                 IIf(Len(dtAccess(0)("軽減額74").ToString) = 5, Left(dtAccess(0)("軽減額74").ToString, 1), "")))


                    ' Takes the digit that sits fourth from the right.
                    .Cells(60 + (62 * (nIndex - 1)), 79).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                IIf(Len(dtAccess(0)("軽減額74").ToString) = 6, Mid(dtAccess(0)("軽減額74").ToString, 3, 1), _
                                   IIf(Len(dtAccess(0)("軽減額74").ToString) = 5, Mid(dtAccess(0)("軽減額74").ToString, 2, 1), _
                                    IIf(Len(dtAccess(0)("軽減額74").ToString) = 4, Left(dtAccess(0)("軽減額74").ToString, 1), ""))))


                    ' Takes the digit that sits third from the right.
                    .Cells(60 + (62 * (nIndex - 1)), 83).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                               IIf(Len(dtAccess(0)("軽減額74").ToString) = 6, Mid(dtAccess(0)("軽減額74").ToString, 4, 1), _
                               IIf(Len(dtAccess(0)("軽減額74").ToString) = 5, Mid(dtAccess(0)("軽減額74").ToString, 3, 1), _
                               IIf(Len(dtAccess(0)("軽減額74").ToString) = 4, Mid(dtAccess(0)("軽減額74").ToString, 2, 1), _
                               IIf(Len(dtAccess(0)("軽減額74").ToString) = 3, Left(dtAccess(0)("軽減額74").ToString, 1), "")))))


                    ' Takes the digit that sits second from the right.
                    .Cells(60 + (62 * (nIndex - 1)), 87).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                IIf(Len(dtAccess(0)("軽減額74").ToString) = 6, Mid(dtAccess(0)("軽減額74").ToString, 5, 1), _
                                IIf(Len(dtAccess(0)("軽減額74").ToString) = 5, Mid(dtAccess(0)("軽減額74").ToString, 4, 1), _
                                IIf(Len(dtAccess(0)("軽減額74").ToString) = 4, Mid(dtAccess(0)("軽減額74").ToString, 3, 1), _
                                IIf(Len(dtAccess(0)("軽減額74").ToString) = 3, Mid(dtAccess(0)("軽減額74").ToString, 2, 1), _
                                IIf(Len(dtAccess(0)("軽減額74").ToString) = 2, Left(dtAccess(0)("軽減額74").ToString, 1), ""))))))


                    ' Takes the units digit; it is blank only when 軽減率 is zero.
                    .Cells(60 + (62 * (nIndex - 1)), 91).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", Right(dtAccess(0)("軽減額74").ToString, 1))

                End If

            Next


            ' Writes 軽減後利用者負担額74 into columns 95 to 115 of rows 60 and 122, using the same
            ' six-slot, right-aligned layout.
            For nIndex As Integer = 1 To 2
                '　軽減後利用者負担額
                If Not IsDBNull(dtAccess(0)("軽減後利用者負担額74").ToString) Then

                    ' Leftmost slot: this is filled only for six-digit values.
                    .Cells(60 + (62 * (nIndex - 1)), 95).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                  IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 6, Left(dtAccess(0)("軽減後利用者負担額74").ToString, 1), ""))

                    ' Takes character 2 at length 6 or character 1 at length 5.
                    .Cells(60 + (62 * (nIndex - 1)), 99).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                    IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 6, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 2, 1), _
                                    IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 5, Left(dtAccess(0)("軽減後利用者負担額74").ToString, 1), "")))

                    ' Takes the digit that sits fourth from the right.
                    .Cells(60 + (62 * (nIndex - 1)), 103).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                  IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 6, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 3, 1), _
                                  IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 5, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 2, 1), _
                                  IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 4, Left(dtAccess(0)("軽減後利用者負担額74").ToString, 1), ""))))

                    ' Takes the digit that sits third from the right.
                    .Cells(60 + (62 * (nIndex - 1)), 107).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 6, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 4, 1), _
                                IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 5, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 3, 1), _
                                IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 4, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 2, 1), _
                                IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 3, Left(dtAccess(0)("軽減後利用者負担額74").ToString, 1), "")))))


                    ' Takes the digit that sits second from the right.
                    .Cells(60 + (62 * (nIndex - 1)), 111).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", _
                                 IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 6, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 5, 1), _
                                 IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 5, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 4, 1), _
                                 IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 4, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 3, 1), _
                                 IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 3, Mid(dtAccess(0)("軽減後利用者負担額74").ToString, 2, 1), _
                                 IIf(Len(dtAccess(0)("軽減後利用者負担額74").ToString) = 2, Left(dtAccess(0)("軽減後利用者負担額74").ToString, 1), ""))))))


                    ' Takes the final character, which every non-zero-rate case fills.
                    .Cells(60 + (62 * (nIndex - 1)), 115).Value = IIf(dtAccess(0)("軽減率").ToString = 0, "", Right(dtAccess(0)("軽減後利用者負担額74").ToString, 1))

                End If
            Next


            ' Copies 備考74 whole into column 119 of rows 60 and 122.
            For nIndex As Integer = 1 To 2

                '  備考
                .Cells(60 + (62 * (nIndex - 1)), 119).Value = IIf(IsDBNull(dtAccess(0)("備考74").ToString), "", dtAccess(0)("備考74").ToString)


            Next

            'end 公費2

            For iRow As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1


                '各サービス内容

                For nIndex As Integer = 1 To 2
                    '　サービスコード
                    .Cells(26 + iRow + 62 * (nIndex - 1), 6) = 提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(1).Value

                    '   実日数
                    .Cells(26 + iRow + 62 * (nIndex - 1), 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(2).Value, 1)
                    ' 実日数 is filled from the left, unlike the amount cells. Columns 35 to 47 take
                    ' characters 1 to 5, and column 50 takes the last character, so only a
                    ' six-character value lands one character per slot in order. Grid row iRow
                    ' maps to sheet rows 26 + iRow and 88 + iRow.
                    .Cells(26 + iRow + 62 * (nIndex - 1), 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(2).Value, 2, 1)
                    .Cells(26 + iRow + 62 * (nIndex - 1), 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(2).Value, 3, 1)
                    .Cells(26 + iRow + 62 * (nIndex - 1), 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(2).Value, 4, 1)
                    .Cells(26 + iRow + 62 * (nIndex - 1), 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(2).Value, 5, 1)
                    .Cells(26 + iRow + 62 * (nIndex - 1), 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(2).Value, 1)

                    '　単位数
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value)) = 4 Then
                        ' 単位数 uses four slots, 3 columns apart (53 to 62), right-aligned. A value
                        ' of 1 character or of 5 or more characters matches none of these three
                        ' branches, so nothing is written and the template's content stays.
                        .Cells(26 + iRow + 62 * (nIndex - 1), 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 1)
                        .Cells(26 + iRow + 62 * (nIndex - 1), 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 2, 1)
                        .Cells(26 + iRow + 62 * (nIndex - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 3, 1)
                        .Cells(26 + iRow + 62 * (nIndex - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 1)
                    End If

                    ' Three digits: slot 53 is cleared and the rest shift right. For example,
                    ' "850" gives 53 "", 56 "8", 59 "5", 62 "0".
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value)) = 3 Then
                        .Cells(26 + iRow + 62 * (nIndex - 1), 53) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 1)
                        .Cells(26 + iRow + 62 * (nIndex - 1), 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 2, 1)
                        .Cells(26 + iRow + 62 * (nIndex - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 1)
                    End If

                    ' Two digits: only slots 59 and 62 are used, and 53 and 56 are cleared.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value)) = 2 Then
                        .Cells(26 + iRow + 62 * (nIndex - 1), 53) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 56) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 1)
                        .Cells(26 + iRow + 62 * (nIndex - 1), 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(3).Value, 1)
                    End If
                    '1単位あたり

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(4).Value) Then

                        ' The grid cell 4 value goes into two slots, 65 and 68, with the tens
                        ' digit in 65.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(4).Value)) = 2 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(4).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(4).Value, 1)

                        End If

                        ' For a single character only column 68 is written; column 65 is not
                        ' cleared in this case and keeps whatever it held.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(4).Value)) = 1 Then
                            .Cells(26 + iRow + 62 * (nIndex - 1), 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(4).Value, 1)
                        End If

                    Else
                        ' A null cell clears both slots, so nothing stays from the template.
                        .Cells(26 + iRow + 62 * (nIndex - 1), 65) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 68) = ""
                    End If

                    ' Grid cell 5 fills six right-aligned slots, 3 columns apart (71 to 86).
                    ' Lengths 1 and above 6 match no branch and leave these cells unchanged.
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value) Then

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value)) = 6 Then
                            ' With six characters, a leading "0" is shown as blank. Because the
                            ' comparison is numeric, "012345" gives 71 "", then "1" through "5".
                            .Cells(26 + iRow + 62 * (nIndex - 1), 71).Value = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1))

                            .Cells(26 + iRow + 62 * (nIndex - 1), 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 2, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 3, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 4, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 5, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 86).Value = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1)

                        End If

                        ' Five characters: 71 is cleared and the value starts at 74. For example,
                        ' "12345" gives 74 "1" through 86 "5".
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value)) = 5 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 71) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 2, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 3, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 4, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1)

                        End If

                        ' Four characters: 71 and 74 are cleared, and the value occupies 77 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value)) = 4 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 71) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 74) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 2, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 3, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1)

                        End If

                        ' Three characters: 71 to 77 are cleared, and the value occupies 80 to 86.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value)) = 3 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 71) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 74) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 77) = ""
                            ' As with the six-character case, a leading "0" in the first of the
                            ' three slots is shown as blank.
                            .Cells(26 + iRow + 62 * (nIndex - 1), 80).Value = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1))
                            .Cells(26 + iRow + 62 * (nIndex - 1), 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 2, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 86).Value = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1)
                        End If

                        ' Two characters: only 83 and 86 are written.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value)) = 2 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 71) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 74) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 77) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 80) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(5).Value, 1)
                        End If

                    Else
                        ' A null cell clears all six slots.
                        .Cells(26 + iRow + 62 * (nIndex - 1), 71) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 74) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 77) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 80) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 83) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 86) = ""

                    End If

                    '費用の額

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(6).Value) Then

                        ' Grid cell 6 fills two slots, 89 and 92; a two-character value is split
                        ' with its first character in 89.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(6).Value)) = 2 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(6).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(6).Value, 1)

                        End If

                        ' A single character goes to 92, and 89 is cleared; longer values write
                        ' nothing.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(6).Value)) = 1 Then
                            .Cells(26 + iRow + 62 * (nIndex - 1), 89) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(6).Value, 1)
                        End If

                    Else
                        ' A null cell clears both slots.
                        .Cells(26 + iRow + 62 * (nIndex - 1), 89) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 92) = ""
                    End If


                    '軽減額

                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value) Then

                        ' Grid cell 7 fills five right-aligned slots (95 to 107); five characters
                        ' use all of them.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value)) = 5 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 2, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 3, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 4, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1)
                        End If

                        ' Four characters: 95 is cleared and the value starts at 98.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value)) = 4 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 95) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 2, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 3, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1)
                        End If

                        ' Three characters: 95 and 98 are cleared, so "250" gives 101 "2", 104
                        ' "5", 107 "0".
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value)) = 3 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 95) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 98) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 2, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1)
                        End If

                        ' Two characters: only 104 and 107 hold digits.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value)) = 2 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 95) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 98) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 101) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1)
                            .Cells(26 + iRow + 62 * (nIndex - 1), 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1)
                        End If

                        ' One character: the first four slots are cleared and only 107 is used.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value)) = 1 Then

                            .Cells(26 + iRow + 62 * (nIndex - 1), 95) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 98) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 101) = ""
                            .Cells(26 + iRow + 62 * (nIndex - 1), 104) = ""
                            ' A lone "0" is shown as blank rather than as 0.
                            .Cells(26 + iRow + 62 * (nIndex - 1), 107).Value = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(7).Value, 1))
                        End If

                    Else
                        ' A null cell clears all five slots; values of six or more characters
                        ' match no branch and leave them as they were.
                        .Cells(26 + iRow + 62 * (nIndex - 1), 95) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 98) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 101) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 104) = ""
                        .Cells(26 + iRow + 62 * (nIndex - 1), 107) = ""


                    End If


                    '公費差額

                    .Cells(26 + iRow + 62 * (nIndex - 1), 110).Value = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(iRow).Cells(10).Value)

                Next
            Next

            ' These constants always go to the same cells after all data is written. (64,132) and
            ' (126,132) sit at the same position in the two copies (126 = 64 + 62) and receive 1
            ' and 2.
            .Cells(64, 119) = 2
            .Cells(64, 132) = 1
            .Cells(128, 119) = 2
            .Cells(126, 132) = 2

        End With

        ' Turning off alerts lets SaveAs replace an existing file of the same name without a
        ' confirmation prompt.
        oApp.DisplayAlerts = False

        '上書き回避
        If oApp.Version >= 12.0 Then
            ' oApp.Version is a string, so this is a numeric comparison after conversion. When it
            ' fails, the workbook is neither saved nor closed before Quit, and the form's cursor
            ' is not reset here.
            Dim myBook2 As String
            ' Environment.SpecialFolder.Personal and MyDocuments name the same folder, so this
            ' path equals myBook and SaveAs replaces the template that was opened.
            myBook2 = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書2複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" _
                         & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' After SaveAs, everything including Close(True) acts on the file in My Documents.
            oApp.ActiveWorkbook.SaveAs(myBook2)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Close with True saves to the path set by SaveAs again.
            oApp.ActiveWorkbook.Close(True)


        End If

        ' Alerts are turned back on only after the save and close have finished.
        oApp.DisplayAlerts = True

        帳票サービス提供証明書2複数公費3作成.MRComObject(oSheet, False)
        帳票サービス提供証明書2複数公費3作成.MRComObject(oSheets, False)
        帳票サービス提供証明書2複数公費3作成.MRComObject(oBook, False)
        帳票サービス提供証明書2複数公費3作成.MRComObject(oBooks, False)

        ' The sheet, sheets, book and books objects are passed to MRComObject before Quit, and the
        ' application object only afterwards.
        oApp.Quit()
        帳票サービス提供証明書2複数公費3作成.MRComObject(oApp, False)


    End Sub

End Module
