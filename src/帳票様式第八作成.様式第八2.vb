' Fills a benefit-statement workbook for one resident and service month. It starts a hidden Excel
' instance, opens the matching workbook from the user's Documents folder, and reads one row of the
' 様式第八 table from an Access database through Jet OLE DB. It then writes each amount into the first
' worksheet, one digit per cell, right-aligned so each ones digit sits in a fixed column. The
' resident name and month text on the 提供サービス_実績フォロー form pick the file, and together with its 整理番号
' box they pick the database row. The connection is closed before any cell is written, and the
' Finally block always quits Excel and hands the five held COM references to MRComObject, even
' when opening the file or the query throws.
Partial Module 帳票様式第八作成
    ''' <summary>
    ''' Fills the benefit statement workbook for the resident and service month chosen on
    ''' 提供サービス_実績フォロー, reading one row of 様式第八 and splitting each amount into single digits across
    ''' the sheet's cells.
    ''' </summary>
    Public Sub 様式第八2()
        ' The connection names a fixed .mdb path through the Jet 4.0 provider, so the database
        ' file must exist at exactly that path. It is opened just before Fill and closed right
        ' after it, so it is never held while cells are being written.
        Dim objCon As OleDb.OleDbConnection
        ' OleDb binds parameters by position and not by name, so the values must be added in the
        ' same order as the two ? markers: 実施年月 first, then 整理番号. The @ names are only labels and
        ' do not affect which marker a value fills.
        Dim objDA As OleDb.OleDbDataAdapter
        ' Receives every matching row, but only the first one is read. Each column is fetched by
        ' name, so a column missing from the table makes the lookup throw; the Finally block then
        ' quits Excel without saving anything.
        Dim objDt As DataTable
        ' The Excel instance this method starts and owns. It is assigned before the Try, so the
        ' Finally block can always call Quit on it. It is released last, after the workbook, sheet
        ' and collection references taken from it.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        ' The opened workbook. It is used to reach the Worksheets collection and is handed to
        ' MRComObject at the end; saving and closing go through ActiveWorkbook instead of this
        ' reference.
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        ' Kept as its own variable rather than chaining xlApp.Workbooks.Open, so the intermediate
        ' collection object has a reference that the Finally block can pass to MRComObject.
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        ' Full path of the workbook to open. It depends on the exact text of the name box and the
        ' month combo box at the moment this method runs.
        Dim strPath As String
        ' The worksheet every .Cells write in the With block goes to. It is taken by position, so
        ' reordering the sheets in the template changes which sheet receives the digits.
        Dim xlWSheet As Microsoft.Office.Interop.Excel.Worksheet
        ' Like xlBooks, the Sheets collection is held separately so that it can be given to
        ' MRComObject in the Finally block.
        Dim xlWSheets As Microsoft.Office.Interop.Excel.Sheets
        ' Save target, built from the same form fields and the same file-name pattern as strPath,
        ' so the saved file carries the same name as the one that was opened.
        Dim strFileName As String

        'エクセルの準備
        Dim cls As New System.Guid("00024500-0000-0000-C000-000000000046")
        ' The instance is created from a ProgId instead of with New, and DirectCast throws
        ' InvalidCastException if the object created does not implement the Excel Application
        ' interface.
        xlApp = DirectCast(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        ' The Try begins only after CreateObject has succeeded, so a failure to start Excel leaves
        ' nothing to clean up. From here on, any exception, such as a missing workbook, a failed
        ' query or a non-numeric value, runs the Finally block and still reaches the caller,
        ' because there is no Catch.
        Try
        ' The collection is obtained first so that Open is called on a reference the Finally block
        ' can later hand to MRComObject.
        xlBooks = xlApp.Workbooks
        ' The file name is built from the resident name and the service-month text on the form, so
        ' a workbook with exactly that name must already exist in Documents; otherwise Open
        ' raises an error before anything is filled in.
        strPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\施設サービス介護給付費明細書（様式第八）(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx"
        ' The third argument is ReadOnly, passed as False so the workbook opens for editing.
        xlBook = xlBooks.Open(strPath, , False)
        ' Item(1) indexes from 1 and selects the first sheet by position, whatever its tab name
        ' is.
        xlWSheets = xlBook.Worksheets
        ' Only the first worksheet is filled; every cell address below refers to its layout.
        xlWSheet = DirectCast(xlWSheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)
        ' The instance stays hidden for the whole fill, so no Excel window appears while cells are
        ' written.
        xlApp.Visible = False
        xlApp.Visible = False


        'データベースへの接続
        objCon = New OleDb.OleDbConnection(
        "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened before Fill, and Fill leaves an already open connection open.
        objCon.Open()

        'テーブルを抽出
        objDA = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=? AND 整理番号 =?", objCon)
        ' The service month is passed as the combo box text, so it has to match the 実施年月 values
        ' stored in the table exactly.
        objDA.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val reads leading digits and stops at the first character that is not part of a number,
        ' so "12a" becomes 12 and text with no leading digits becomes 0; the query then looks for
        ' that number rather than failing.
        objDA.SelectCommand.Parameters.AddWithValue("@整理番号", Val(提供サービス_実績フォロー.txt整理番号.Text))

        'DataSetに格納
        objDt = New DataTable
        ' Only the first row returned is written to the sheet; when no row matches the month and
        ' number, the sheet is left unfilled.
        objDA.Fill(objDt)
        ' Closing here, before the With block, keeps the database connection from staying open
        ' through the many COM calls that fill the sheet.
        objCon.Close()

        ' Rows 42 to 45 hold the four detail lines with suffixes 1 to 4, row 46 the totals, row 47
        ' the insurance claim and row 50 the reduction rate. Digits sit in single cells three
        ' columns apart, and each number is right-aligned so its ones digit always lands in the
        ' rightmost cell of its group.
        If objDt.Rows.Count > 0 Then
        ' Every unqualified .Cells inside this block refers to xlWSheet. Each group of cells is
        ' written only when its column is not DBNull, so a null value leaves that group as the
        ' template had it. Each value is converted with ToString again for every cell it fills.
        With xlWSheet
            'データセル出力
            '単位数
            If Not IsDBNull(objDt(0).Item("負担限度額1")) Then
                ' 負担限度額 takes up to four digits in columns 55, 58, 61 and 64, right-aligned on
                ' column 64. Example: 1380 fills 1, 3, 8, 0; 380 fills "", 3, 8, 0. A value longer
                ' than four characters leaves the first three cells blank and shows only its last
                ' digit.
                .Cells(42, 55) = IIf(Len(objDt(0).Item("負担限度額1").ToString) = 4, Left(objDt(0).Item("負担限度額1").ToString, 1), "")
                ' Hundreds cell: it takes character 2 of a four-character value or character 1 of
                ' a three-character value. With 1380 or 380 it gets 3, and with 80 it stays blank.
                .Cells(42, 58) = IIf(Len(objDt(0).Item("負担限度額1").ToString) = 4, Mid(objDt(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(objDt(0).Item("負担限度額1").ToString) = 3, Left(objDt(0).Item("負担限度額1").ToString, 1), ""))
                ' Tens cell: the nested IIf picks character 3, 2 or 1 for lengths 4, 3 or 2, so
                ' 1380, 380 and 80 all put 8 here, while 5 leaves it blank. IIf evaluates every
                ' branch, but Mid and Left on a short string return a shorter or empty string
                ' rather than throwing, so the unused branches do not fail.
                .Cells(42, 61) = IIf(Len(objDt(0).Item("負担限度額1").ToString) = 4, Mid(objDt(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(objDt(0).Item("負担限度額1").ToString) = 3, Mid(objDt(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(objDt(0).Item("負担限度額1").ToString) = 2, Left(objDt(0).Item("負担限度額1").ToString, 1), "")))
                ' The ones cell takes Right whatever the length, so 1380 writes 0 here, and only a
                ' value that equals zero writes nothing. CDbl runs on every call, so text that is
                ' not a number throws InvalidCastException and ends the fill through the Finally
                ' block.
                .Cells(42, 64) = IIf(CDbl(objDt(0).Item("負担限度額1").ToString) = 0, "", Right(objDt(0).Item("負担限度額1").ToString, 1))
            End If
            ' Same four-cell split as row 42, for the second detail line on row 43; a row-43 value
            ' of 250 fills "", 2, 5, 0.
            If Not IsDBNull(objDt(0).Item("負担限度額2")) Then
                .Cells(43, 55) = IIf(Len(objDt(0).Item("負担限度額2").ToString) = 4, Left(objDt(0).Item("負担限度額2").ToString, 1), "")
                .Cells(43, 58) = IIf(Len(objDt(0).Item("負担限度額2").ToString) = 4, Mid(objDt(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(objDt(0).Item("負担限度額2").ToString) = 3, Left(objDt(0).Item("負担限度額2").ToString, 1), ""))
                .Cells(43, 61) = IIf(Len(objDt(0).Item("負担限度額2").ToString) = 4, Mid(objDt(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(objDt(0).Item("負担限度額2").ToString) = 3, Mid(objDt(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(objDt(0).Item("負担限度額2").ToString) = 2, Left(objDt(0).Item("負担限度額2").ToString, 1), "")))
                .Cells(43, 64) = IIf(CDbl(objDt(0).Item("負担限度額2").ToString) = 0, "", Right(objDt(0).Item("負担限度額2").ToString, 1))
            End If
            ' Third detail line on row 44, using the same columns 55 to 64.
            If Not IsDBNull(objDt(0).Item("負担限度額3")) Then
                .Cells(44, 55) = IIf(Len(objDt(0).Item("負担限度額3").ToString) = 4, Left(objDt(0).Item("負担限度額3").ToString, 1), "")
                .Cells(44, 58) = IIf(Len(objDt(0).Item("負担限度額3").ToString) = 4, Mid(objDt(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(objDt(0).Item("負担限度額3").ToString) = 3, Left(objDt(0).Item("負担限度額3").ToString, 1), ""))
                .Cells(44, 61) = IIf(Len(objDt(0).Item("負担限度額3").ToString) = 4, Mid(objDt(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(objDt(0).Item("負担限度額3").ToString) = 3, Mid(objDt(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(objDt(0).Item("負担限度額3").ToString) = 2, Left(objDt(0).Item("負担限度額3").ToString, 1), "")))
                .Cells(44, 64) = IIf(CDbl(objDt(0).Item("負担限度額3").ToString) = 0, "", Right(objDt(0).Item("負担限度額3").ToString, 1))
            End If
            ' Fourth detail line on row 45, the last of the four 負担限度額 rows.
            If Not IsDBNull(objDt(0).Item("負担限度額4")) Then
                .Cells(45, 55) = IIf(Len(objDt(0).Item("負担限度額4").ToString) = 4, Left(objDt(0).Item("負担限度額4").ToString, 1), "")
                .Cells(45, 58) = IIf(Len(objDt(0).Item("負担限度額4").ToString) = 4, Mid(objDt(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(objDt(0).Item("負担限度額4").ToString) = 3, Left(objDt(0).Item("負担限度額4").ToString, 1), ""))
                .Cells(45, 61) = IIf(Len(objDt(0).Item("負担限度額4").ToString) = 4, Mid(objDt(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(objDt(0).Item("負担限度額4").ToString) = 3, Mid(objDt(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(objDt(0).Item("負担限度額4").ToString) = 2, Left(objDt(0).Item("負担限度額4").ToString, 1), "")))
                .Cells(45, 64) = IIf(CDbl(objDt(0).Item("負担限度額4").ToString) = 0, "", Right(objDt(0).Item("負担限度額4").ToString, 1))
            End If

            If Not IsDBNull(objDt(0).Item("日数1")) Then
                ' 日数 takes two digits in columns 67 and 70. Example: 31 fills 3, 1; 5 fills "", 5;
                ' 0 leaves both cells blank.
                .Cells(42, 67) = IIf(Len(objDt(0).Item("日数1").ToString) = 2, Left(objDt(0).Item("日数1").ToString, 1), "")
                ' Ones digit of the day count comes from Right. So 10 fills 1 and 0, because only
                ' a value equal to zero blanks this cell, and 5 fills only this cell, because
                ' column 67 is written only for a two-character value.
                .Cells(42, 70) = IIf(CDbl(objDt(0).Item("日数1").ToString) = 0, "", Right(objDt(0).Item("日数1").ToString, 1))
            End If
            ' Second detail line's day count on row 43, using the same two cells.
            If Not IsDBNull(objDt(0).Item("日数2")) Then
                .Cells(43, 67) = IIf(Len(objDt(0).Item("日数2").ToString) = 2, Left(objDt(0).Item("日数2").ToString, 1), "")
                .Cells(43, 70) = IIf(CDbl(objDt(0).Item("日数2").ToString) = 0, "", Right(objDt(0).Item("日数2").ToString, 1))
            End If
            ' Third detail line's day count on row 44.
            If Not IsDBNull(objDt(0).Item("日数3")) Then
                .Cells(44, 67) = IIf(Len(objDt(0).Item("日数3").ToString) = 2, Left(objDt(0).Item("日数3").ToString, 1), "")
                .Cells(44, 70) = IIf(CDbl(objDt(0).Item("日数3").ToString) = 0, "", Right(objDt(0).Item("日数3").ToString, 1))
            End If
            ' Fourth detail line's day count on row 45.
            If Not IsDBNull(objDt(0).Item("日数4")) Then
                .Cells(45, 67) = IIf(Len(objDt(0).Item("日数4").ToString) = 2, Left(objDt(0).Item("日数4").ToString, 1), "")
                .Cells(45, 70) = IIf(CDbl(objDt(0).Item("日数4").ToString) = 0, "", Right(objDt(0).Item("日数4").ToString, 1))
            End If

            '費用額
            If Not IsDBNull(objDt(0).Item("費用額1")) Then
                ' 費用額 takes up to six digits in columns 73 to 88, right-aligned with the ones
                ' digit in column 88. Example: 123456 fills 1, 2, 3, 4, 5, 6 across the six cells.
                .Cells(42, 73) = IIf(Len(objDt(0).Item("費用額1").ToString) = 6, Left(objDt(0).Item("費用額1").ToString, 1), "")
                ' Ten-thousands cell: character 2 of a six-character value or character 1 of a
                ' five-character value. 98765 puts 9 here and leaves column 73 blank. A value of
                ' seven or more characters matches no length in these five cells, so only its ones
                ' digit is written.
                .Cells(42, 76) = IIf(Len(objDt(0).Item("費用額1").ToString) = 6, Mid(objDt(0).Item("費用額1").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 5, Left(objDt(0).Item("費用額1").ToString, 1), ""))
                ' Thousands cell: character 3, 2 or 1 for lengths 6, 5 or 4. 98765 gives 8 and
                ' 4321 gives 4.
                .Cells(42, 79) = IIf(Len(objDt(0).Item("費用額1").ToString) = 6, Mid(objDt(0).Item("費用額1").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 5, Mid(objDt(0).Item("費用額1").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 4, Left(objDt(0).Item("費用額1").ToString, 1), "")))
                ' Hundreds cell: character 4, 3, 2 or 1 for lengths 6 down to 3. 98765 gives 7,
                ' 4321 gives 3 and 250 gives 2.
                .Cells(42, 82) = IIf(Len(objDt(0).Item("費用額1").ToString) = 6, Mid(objDt(0).Item("費用額1").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 5, Mid(objDt(0).Item("費用額1").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 4, Mid(objDt(0).Item("費用額1").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 3, Left(objDt(0).Item("費用額1").ToString, 1), ""))))
                ' Tens cell: character 5 down to 1 for lengths 6 down to 2. For 45 this cell gets
                ' 4 and column 88 gets 5, leaving the four cells to the left blank.
                .Cells(42, 85) = IIf(Len(objDt(0).Item("費用額1").ToString) = 6, Mid(objDt(0).Item("費用額1").ToString, 5, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 5, Mid(objDt(0).Item("費用額1").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 4, Mid(objDt(0).Item("費用額1").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 3, Mid(objDt(0).Item("費用額1").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額1").ToString) = 2, Left(objDt(0).Item("費用額1").ToString, 1), "")))))
                ' Comparing with CDbl rather than the text means "0" and "0.0" both leave the ones
                ' cell blank, so a zero amount prints as an empty box instead of a lone 0.
                .Cells(42, 88) = IIf(CDbl(objDt(0).Item("費用額1").ToString) = 0, "", Right(objDt(0).Item("費用額1").ToString, 1))
            End If

            ' Second detail line's 費用額 on row 43, split over the same six columns 73 to 88.
            If Not IsDBNull(objDt(0).Item("費用額2")) Then
                .Cells(43, 73) = IIf(Len(objDt(0).Item("費用額2").ToString) = 6, Left(objDt(0).Item("費用額2").ToString, 1), "")
                .Cells(43, 76) = IIf(Len(objDt(0).Item("費用額2").ToString) = 6, Mid(objDt(0).Item("費用額2").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 5, Left(objDt(0).Item("費用額2").ToString, 1), ""))
                .Cells(43, 79) = IIf(Len(objDt(0).Item("費用額2").ToString) = 6, Mid(objDt(0).Item("費用額2").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 5, Mid(objDt(0).Item("費用額2").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 4, Left(objDt(0).Item("費用額2").ToString, 1), "")))
                .Cells(43, 82) = IIf(Len(objDt(0).Item("費用額2").ToString) = 6, Mid(objDt(0).Item("費用額2").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 5, Mid(objDt(0).Item("費用額2").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 4, Mid(objDt(0).Item("費用額2").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 3, Left(objDt(0).Item("費用額2").ToString, 1), ""))))
                .Cells(43, 85) = IIf(Len(objDt(0).Item("費用額2").ToString) = 6, Mid(objDt(0).Item("費用額2").ToString, 5, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 5, Mid(objDt(0).Item("費用額2").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 4, Mid(objDt(0).Item("費用額2").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 3, Mid(objDt(0).Item("費用額2").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額2").ToString) = 2, Left(objDt(0).Item("費用額2").ToString, 1), "")))))
                .Cells(43, 88) = IIf(CDbl(objDt(0).Item("費用額2").ToString) = 0, "", Right(objDt(0).Item("費用額2").ToString, 1))
            End If
            ' Third detail line's 費用額 on row 44.
            If Not IsDBNull(objDt(0).Item("費用額3")) Then
                .Cells(44, 73) = IIf(Len(objDt(0).Item("費用額3").ToString) = 6, Left(objDt(0).Item("費用額3").ToString, 1), "")
                .Cells(44, 76) = IIf(Len(objDt(0).Item("費用額3").ToString) = 6, Mid(objDt(0).Item("費用額3").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 5, Left(objDt(0).Item("費用額3").ToString, 1), ""))
                .Cells(44, 79) = IIf(Len(objDt(0).Item("費用額3").ToString) = 6, Mid(objDt(0).Item("費用額3").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 5, Mid(objDt(0).Item("費用額3").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 4, Left(objDt(0).Item("費用額3").ToString, 1), "")))
                .Cells(44, 82) = IIf(Len(objDt(0).Item("費用額3").ToString) = 6, Mid(objDt(0).Item("費用額3").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 5, Mid(objDt(0).Item("費用額3").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 4, Mid(objDt(0).Item("費用額3").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 3, Left(objDt(0).Item("費用額3").ToString, 1), ""))))
                .Cells(44, 85) = IIf(Len(objDt(0).Item("費用額3").ToString) = 6, Mid(objDt(0).Item("費用額3").ToString, 5, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 5, Mid(objDt(0).Item("費用額3").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 4, Mid(objDt(0).Item("費用額3").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 3, Mid(objDt(0).Item("費用額3").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額3").ToString) = 2, Left(objDt(0).Item("費用額3").ToString, 1), "")))))
                .Cells(44, 88) = IIf(CDbl(objDt(0).Item("費用額3").ToString) = 0, "", Right(objDt(0).Item("費用額3").ToString, 1))
            End If
            ' Fourth detail line's 費用額 on row 45.
            If Not IsDBNull(objDt(0).Item("費用額4")) Then
                .Cells(45, 73) = IIf(Len(objDt(0).Item("費用額4").ToString) = 6, Left(objDt(0).Item("費用額4").ToString, 1), "")
                .Cells(45, 76) = IIf(Len(objDt(0).Item("費用額4").ToString) = 6, Mid(objDt(0).Item("費用額4").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 5, Left(objDt(0).Item("費用額4").ToString, 1), ""))
                .Cells(45, 79) = IIf(Len(objDt(0).Item("費用額4").ToString) = 6, Mid(objDt(0).Item("費用額4").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 5, Mid(objDt(0).Item("費用額4").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 4, Left(objDt(0).Item("費用額4").ToString, 1), "")))
                .Cells(45, 82) = IIf(Len(objDt(0).Item("費用額4").ToString) = 6, Mid(objDt(0).Item("費用額4").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 5, Mid(objDt(0).Item("費用額4").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 4, Mid(objDt(0).Item("費用額4").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 3, Left(objDt(0).Item("費用額4").ToString, 1), ""))))
                .Cells(45, 85) = IIf(Len(objDt(0).Item("費用額4").ToString) = 6, Mid(objDt(0).Item("費用額4").ToString, 5, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 5, Mid(objDt(0).Item("費用額4").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 4, Mid(objDt(0).Item("費用額4").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 3, Mid(objDt(0).Item("費用額4").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額4").ToString) = 2, Left(objDt(0).Item("費用額4").ToString, 1), "")))))
                .Cells(45, 88) = IIf(CDbl(objDt(0).Item("費用額4").ToString) = 0, "", Right(objDt(0).Item("費用額4").ToString, 1))
            End If

            If IsDBNull(objDt(0).Item("費用額1").ToString) Then
                .Cells(42, 73) = ""
                .Cells(42, 76) = ""
                .Cells(42, 79) = ""
                .Cells(42, 82) = ""
                .Cells(42, 85) = ""
                .Cells(42, 88) = ""
            End If
            If IsDBNull(objDt(0).Item("費用額2").ToString) Then
                .Cells(43, 73) = ""
                .Cells(43, 76) = ""
                .Cells(43, 79) = ""
                .Cells(43, 82) = ""
                .Cells(43, 85) = ""
                .Cells(43, 88) = ""
            End If
            If IsDBNull(objDt(0).Item("費用額3").ToString) Then
                .Cells(44, 73) = ""
                .Cells(44, 76) = ""
                .Cells(44, 79) = ""
                .Cells(44, 82) = ""
                .Cells(44, 85) = ""
                .Cells(44, 88) = ""
            End If
            If IsDBNull(objDt(0).Item("費用額4").ToString) Then
                .Cells(45, 73) = ""
                .Cells(45, 76) = ""
                .Cells(45, 79) = ""
                .Cells(45, 82) = ""
                .Cells(45, 85) = ""
                .Cells(45, 88) = ""
            End If

            '保険分単位数
            If Not IsDBNull(objDt(0).Item("保険分1")) Then
                ' 保険分 uses the same six-cell layout as 費用額, shifted to columns 91 to 106 with the
                ' ones digit in column 106. Example: 123456 fills 1, 2, 3, 4, 5, 6.
                .Cells(42, 91) = IIf(Len(objDt(0).Item("保険分1").ToString) = 6, Left(objDt(0).Item("保険分1").ToString, 1), "")
                ' For a five-character value such as 45000, this cell gets 4 and column 91 stays
                ' blank.
                .Cells(42, 94) = IIf(Len(objDt(0).Item("保険分1").ToString) = 6, Mid(objDt(0).Item("保険分1").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 5, Left(objDt(0).Item("保険分1").ToString, 1), ""))
                ' Character 3, 2 or 1 for lengths 6, 5 or 4. So 45000 puts 5 here, and 4500 puts
                ' its leading 4 here.
                .Cells(42, 97) = IIf(Len(objDt(0).Item("保険分1").ToString) = 6, Mid(objDt(0).Item("保険分1").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 5, Mid(objDt(0).Item("保険分1").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 4, Left(objDt(0).Item("保険分1").ToString, 1), "")))
                ' Character 4 down to 1 for lengths 6 down to 3. For 4500 this cell gets 5.
                .Cells(42, 100) = IIf(Len(objDt(0).Item("保険分1").ToString) = 6, Mid(objDt(0).Item("保険分1").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 5, Mid(objDt(0).Item("保険分1").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 4, Mid(objDt(0).Item("保険分1").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 3, Left(objDt(0).Item("保険分1").ToString, 1), ""))))
                ' Character 5 down to 1 for lengths 6 down to 2. For 4500 this cell gets 0,
                ' because the zero is part of the text and is written like any other digit.
                .Cells(42, 103) = IIf(Len(objDt(0).Item("保険分1").ToString) = 6, Mid(objDt(0).Item("保険分1").ToString, 5, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 5, Mid(objDt(0).Item("保険分1").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 4, Mid(objDt(0).Item("保険分1").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 3, Mid(objDt(0).Item("保険分1").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分1").ToString) = 2, Left(objDt(0).Item("保険分1").ToString, 1), "")))))
                ' 4500 ends with 0 here as well, because the blanking test looks at the whole
                ' value, not at the digit being written.
                .Cells(42, 106) = IIf(CDbl(objDt(0).Item("保険分1").ToString) = 0, "", Right(objDt(0).Item("保険分1").ToString, 1))
            End If

            ' Second detail line's 保険分 on row 43, in columns 91 to 106.
            If Not IsDBNull(objDt(0).Item("保険分2")) Then
                .Cells(43, 91) = IIf(Len(objDt(0).Item("保険分2").ToString) = 6, Left(objDt(0).Item("保険分2").ToString, 1), "")
                .Cells(43, 94) = IIf(Len(objDt(0).Item("保険分2").ToString) = 6, Mid(objDt(0).Item("保険分2").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 5, Left(objDt(0).Item("保険分2").ToString, 1), ""))
                .Cells(43, 97) = IIf(Len(objDt(0).Item("保険分2").ToString) = 6, Mid(objDt(0).Item("保険分2").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 5, Mid(objDt(0).Item("保険分2").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 4, Left(objDt(0).Item("保険分2").ToString, 1), "")))
                .Cells(43, 100) = IIf(Len(objDt(0).Item("保険分2").ToString) = 6, Mid(objDt(0).Item("保険分2").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 5, Mid(objDt(0).Item("保険分2").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 4, Mid(objDt(0).Item("保険分2").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 3, Left(objDt(0).Item("保険分2").ToString, 1), ""))))
                .Cells(43, 103) = IIf(Len(objDt(0).Item("保険分2").ToString) = 6, Mid(objDt(0).Item("保険分2").ToString, 5, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 5, Mid(objDt(0).Item("保険分2").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 4, Mid(objDt(0).Item("保険分2").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 3, Mid(objDt(0).Item("保険分2").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分2").ToString) = 2, Left(objDt(0).Item("保険分2").ToString, 1), "")))))
                .Cells(43, 106) = IIf(CDbl(objDt(0).Item("保険分2").ToString) = 0, "", Right(objDt(0).Item("保険分2").ToString, 1))
            End If
            ' Third detail line's 保険分 on row 44.
            If Not IsDBNull(objDt(0).Item("保険分3")) Then
                .Cells(44, 91) = IIf(Len(objDt(0).Item("保険分3").ToString) = 6, Left(objDt(0).Item("保険分3").ToString, 1), "")
                .Cells(44, 94) = IIf(Len(objDt(0).Item("保険分3").ToString) = 6, Mid(objDt(0).Item("保険分3").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 5, Left(objDt(0).Item("保険分3").ToString, 1), ""))
                .Cells(44, 97) = IIf(Len(objDt(0).Item("保険分3").ToString) = 6, Mid(objDt(0).Item("保険分3").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 5, Mid(objDt(0).Item("保険分3").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 4, Left(objDt(0).Item("保険分3").ToString, 1), "")))
                .Cells(44, 100) = IIf(Len(objDt(0).Item("保険分3").ToString) = 6, Mid(objDt(0).Item("保険分3").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 5, Mid(objDt(0).Item("保険分3").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 4, Mid(objDt(0).Item("保険分3").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 3, Left(objDt(0).Item("保険分3").ToString, 1), ""))))
                .Cells(44, 103) = IIf(Len(objDt(0).Item("保険分3").ToString) = 6, Mid(objDt(0).Item("保険分3").ToString, 5, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 5, Mid(objDt(0).Item("保険分3").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 4, Mid(objDt(0).Item("保険分3").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 3, Mid(objDt(0).Item("保険分3").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分3").ToString) = 2, Left(objDt(0).Item("保険分3").ToString, 1), "")))))
                .Cells(44, 106) = IIf(CDbl(objDt(0).Item("保険分3").ToString) = 0, "", Right(objDt(0).Item("保険分3").ToString, 1))
            End If
            ' Fourth detail line's 保険分 on row 45.
            If Not IsDBNull(objDt(0).Item("保険分4")) Then
                .Cells(45, 91) = IIf(Len(objDt(0).Item("保険分4").ToString) = 6, Left(objDt(0).Item("保険分4").ToString, 1), "")
                .Cells(45, 94) = IIf(Len(objDt(0).Item("保険分4").ToString) = 6, Mid(objDt(0).Item("保険分4").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 5, Left(objDt(0).Item("保険分4").ToString, 1), ""))
                .Cells(45, 97) = IIf(Len(objDt(0).Item("保険分4").ToString) = 6, Mid(objDt(0).Item("保険分4").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 5, Mid(objDt(0).Item("保険分4").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 4, Left(objDt(0).Item("保険分4").ToString, 1), "")))
                .Cells(45, 100) = IIf(Len(objDt(0).Item("保険分4").ToString) = 6, Mid(objDt(0).Item("保険分4").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 5, Mid(objDt(0).Item("保険分4").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 4, Mid(objDt(0).Item("保険分4").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 3, Left(objDt(0).Item("保険分4").ToString, 1), ""))))
                .Cells(45, 103) = IIf(Len(objDt(0).Item("保険分4").ToString) = 6, Mid(objDt(0).Item("保険分4").ToString, 5, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 5, Mid(objDt(0).Item("保険分4").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 4, Mid(objDt(0).Item("保険分4").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 3, Mid(objDt(0).Item("保険分4").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分4").ToString) = 2, Left(objDt(0).Item("保険分4").ToString, 1), "")))))
                .Cells(45, 106) = IIf(CDbl(objDt(0).Item("保険分4").ToString) = 0, "", Right(objDt(0).Item("保険分4").ToString, 1))
            End If

            If IsDBNull(objDt(0).Item("保険分1").ToString) Then
                .Cells(42, 91) = ""
                .Cells(42, 94) = ""
                .Cells(42, 97) = ""
                .Cells(42, 100) = ""
                .Cells(42, 103) = ""
                .Cells(42, 106) = ""
            End If
            If IsDBNull(objDt(0).Item("保険分2").ToString) Then
                .Cells(43, 91) = ""
                .Cells(43, 94) = ""
                .Cells(43, 97) = ""
                .Cells(43, 100) = ""
                .Cells(43, 103) = ""
                .Cells(43, 106) = ""
            End If
            If IsDBNull(objDt(0).Item("保険分3").ToString) Then
                .Cells(44, 91) = ""
                .Cells(44, 94) = ""
                .Cells(44, 97) = ""
                .Cells(44, 100) = ""
                .Cells(44, 103) = ""
                .Cells(44, 106) = ""
            End If
            If IsDBNull(objDt(0).Item("保険分4").ToString) Then
                .Cells(45, 91) = ""
                .Cells(45, 94) = ""
                .Cells(45, 97) = ""
                .Cells(45, 100) = ""
                .Cells(45, 103) = ""
                .Cells(45, 106) = ""
            End If

            '利用者負担額
            If Not IsDBNull(objDt(0).Item("利用者負担額1")) Then
                ' 利用者負担額 takes up to five digits in columns 130 to 142, right-aligned on column
                ' 142. Example: 12345 fills 1, 2, 3, 4, 5; 980 fills "", "", 9, 8, 0; 0 leaves
                ' every cell blank.
                .Cells(42, 130) = IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 5, Left(objDt(0).Item("利用者負担額1").ToString, 1), "")
                ' Thousands cell: character 2 of a five-character value or character 1 of a
                ' four-character value. 12345 gives 2 and 4800 gives 4.
                .Cells(42, 133) = IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 5, Mid(objDt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 4, Left(objDt(0).Item("利用者負担額1").ToString, 1), ""))
                ' Hundreds cell: character 3, 2 or 1 for lengths 5, 4 or 3, so 980 puts 9 here and
                ' 4800 puts 8.
                .Cells(42, 136) = IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 5, Mid(objDt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 4, Mid(objDt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 3, Left(objDt(0).Item("利用者負担額1").ToString, 1), "")))
                ' Tens cell: character 4 down to 1 for lengths 5 down to 2. So 980 gives 8 and 75
                ' gives 7, with 5 going to column 142.
                .Cells(42, 139) = IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 5, Mid(objDt(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 4, Mid(objDt(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 3, Mid(objDt(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額1").ToString) = 2, Left(objDt(0).Item("利用者負担額1").ToString, 1), ""))))
                ' The ones digit always comes from Right, whatever the length, so it lands in
                ' column 142 even when the leading cells are left empty.
                .Cells(42, 142) = IIf(CDbl(objDt(0).Item("利用者負担額1").ToString) = 0, "", Right(objDt(0).Item("利用者負担額1").ToString, 1))
            End If
            ' Second detail line's 利用者負担額 on row 43, same five columns.
            If Not IsDBNull(objDt(0).Item("利用者負担額2")) Then
                .Cells(43, 130) = IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 5, Left(objDt(0).Item("利用者負担額2").ToString, 1), "")
                .Cells(43, 133) = IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 5, Mid(objDt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 4, Left(objDt(0).Item("利用者負担額2").ToString, 1), ""))
                .Cells(43, 136) = IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 5, Mid(objDt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 4, Mid(objDt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 3, Left(objDt(0).Item("利用者負担額2").ToString, 1), "")))
                .Cells(43, 139) = IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 5, Mid(objDt(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 4, Mid(objDt(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 3, Mid(objDt(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額2").ToString) = 2, Left(objDt(0).Item("利用者負担額2").ToString, 1), ""))))
                .Cells(43, 142) = IIf(CDbl(objDt(0).Item("利用者負担額2").ToString) = 0, "", Right(objDt(0).Item("利用者負担額2").ToString, 1))
            End If
            ' Third detail line's 利用者負担額 on row 44.
            If Not IsDBNull(objDt(0).Item("利用者負担額3")) Then
                .Cells(44, 130) = IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 5, Left(objDt(0).Item("利用者負担額3").ToString, 1), "")
                .Cells(44, 133) = IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 5, Mid(objDt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 4, Left(objDt(0).Item("利用者負担額3").ToString, 1), ""))
                .Cells(44, 136) = IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 5, Mid(objDt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 4, Mid(objDt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 3, Left(objDt(0).Item("利用者負担額3").ToString, 1), "")))
                .Cells(44, 139) = IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 5, Mid(objDt(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 4, Mid(objDt(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 3, Mid(objDt(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額3").ToString) = 2, Left(objDt(0).Item("利用者負担額3").ToString, 1), ""))))
                .Cells(44, 142) = IIf(CDbl(objDt(0).Item("利用者負担額3").ToString) = 0, "", Right(objDt(0).Item("利用者負担額3").ToString, 1))
            End If
            ' Fourth detail line's 利用者負担額 on row 45.
            If Not IsDBNull(objDt(0).Item("利用者負担額4")) Then
                .Cells(45, 130) = IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 5, Left(objDt(0).Item("利用者負担額4").ToString, 1), "")
                .Cells(45, 133) = IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 5, Mid(objDt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 4, Left(objDt(0).Item("利用者負担額4").ToString, 1), ""))
                .Cells(45, 136) = IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 5, Mid(objDt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 4, Mid(objDt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 3, Left(objDt(0).Item("利用者負担額4").ToString, 1), "")))
                .Cells(45, 139) = IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 5, Mid(objDt(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 4, Mid(objDt(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 3, Mid(objDt(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額4").ToString) = 2, Left(objDt(0).Item("利用者負担額4").ToString, 1), ""))))
                .Cells(45, 142) = IIf(CDbl(objDt(0).Item("利用者負担額4").ToString) = 0, "", Right(objDt(0).Item("利用者負担額4").ToString, 1))
            End If

            '費用額合計
            If Not IsDBNull(objDt(0).Item("費用額合計")) Then
                ' The 費用額 total goes on row 46 in the same columns as the 費用額 detail rows, so its
                ' ones digit lines up under column 88.
                .Cells(46, 73) = IIf(Len(objDt(0).Item("費用額合計").ToString) = 6, Left(objDt(0).Item("費用額合計").ToString, 1), "")
                ' Same length-based choice as the detail rows. For a total of 123456 this cell
                ' gets 2, and for 98765 it gets 9 with column 73 blank.
                .Cells(46, 76) = IIf(Len(objDt(0).Item("費用額合計").ToString) = 6, Mid(objDt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 5, Left(objDt(0).Item("費用額合計").ToString, 1), ""))
                .Cells(46, 79) = IIf(Len(objDt(0).Item("費用額合計").ToString) = 6, Mid(objDt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 5, Mid(objDt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 4, Left(objDt(0).Item("費用額合計").ToString, 1), "")))
                .Cells(46, 82) = IIf(Len(objDt(0).Item("費用額合計").ToString) = 6, Mid(objDt(0).Item("費用額合計").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 5, Mid(objDt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 4, Mid(objDt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 3, Left(objDt(0).Item("費用額合計").ToString, 1), ""))))
                .Cells(46, 85) = IIf(Len(objDt(0).Item("費用額合計").ToString) = 6, Mid(objDt(0).Item("費用額合計").ToString, 5, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 5, Mid(objDt(0).Item("費用額合計").ToString, 4, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 4, Mid(objDt(0).Item("費用額合計").ToString, 3, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 3, Mid(objDt(0).Item("費用額合計").ToString, 2, 1), IIf(Len(objDt(0).Item("費用額合計").ToString) = 2, Left(objDt(0).Item("費用額合計").ToString, 1), "")))))
                ' A total equal to zero leaves this ones cell blank, while 100000 writes 1 in
                ' column 73 and 0 in each of the other five cells.
                .Cells(46, 88) = IIf(CDbl(objDt(0).Item("費用額合計").ToString) = 0, "", Right(objDt(0).Item("費用額合計").ToString, 1))
            End If
            If IsDBNull(objDt(0).Item("費用額合計").ToString) Then
                .Cells(46, 73) = ""
                .Cells(46, 76) = ""
                .Cells(46, 79) = ""
                .Cells(46, 82) = ""
                .Cells(46, 85) = ""
                .Cells(46, 88) = ""
            End If

            '利用者負担額合計
            If Not IsDBNull(objDt(0).Item("利用者負担額合計")) Then
                ' The 利用者負担額 total goes on row 46 in the same five columns as the detail rows,
                ' right-aligned on column 142.
                .Cells(46, 130) = IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 5, Left(objDt(0).Item("利用者負担額合計").ToString, 1), "")
                ' The total is split with the same per-length rules. For example, 2340 fills "",
                ' 2, 3, 4, 0 across columns 130 to 142.
                .Cells(46, 133) = IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 5, Mid(objDt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 4, Left(objDt(0).Item("利用者負担額合計").ToString, 1), ""))
                .Cells(46, 136) = IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 5, Mid(objDt(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 4, Mid(objDt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 3, Left(objDt(0).Item("利用者負担額合計").ToString, 1), "")))
                .Cells(46, 139) = IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 5, Mid(objDt(0).Item("利用者負担額合計").ToString, 4, 1), IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 4, Mid(objDt(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 3, Mid(objDt(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(objDt(0).Item("利用者負担額合計").ToString) = 2, Left(objDt(0).Item("利用者負担額合計").ToString, 1), ""))))
                ' Like the detail rows, the ones cell of the total stays blank only when the total
                ' equals zero.
                .Cells(46, 142) = IIf(CDbl(objDt(0).Item("利用者負担額合計").ToString) = 0, "", Right(objDt(0).Item("利用者負担額合計").ToString, 1))
            End If
            '保険分請求額 
            If Not IsDBNull(objDt(0).Item("保険分請求額")) Then
                ' 保険分請求額 goes on row 47 under the 保険分 columns, right-aligned on column 106.
                .Cells(47, 91) = IIf(Len(objDt(0).Item("保険分請求額").ToString) = 6, Left(objDt(0).Item("保険分請求額").ToString, 1), "")
                ' The claim amount is split like the 保険分 details. For example, 123000 fills 1, 2,
                ' 3, 0, 0, 0 across columns 91 to 106.
                .Cells(47, 94) = IIf(Len(objDt(0).Item("保険分請求額").ToString) = 6, Mid(objDt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 5, Left(objDt(0).Item("保険分請求額").ToString, 1), ""))
                .Cells(47, 97) = IIf(Len(objDt(0).Item("保険分請求額").ToString) = 6, Mid(objDt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 5, Mid(objDt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 4, Left(objDt(0).Item("保険分請求額").ToString, 1), "")))
                .Cells(47, 100) = IIf(Len(objDt(0).Item("保険分請求額").ToString) = 6, Mid(objDt(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 5, Mid(objDt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 4, Mid(objDt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 3, Left(objDt(0).Item("保険分請求額").ToString, 1), ""))))
                .Cells(47, 103) = IIf(Len(objDt(0).Item("保険分請求額").ToString) = 6, Mid(objDt(0).Item("保険分請求額").ToString, 5, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 5, Mid(objDt(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 4, Mid(objDt(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 3, Mid(objDt(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(objDt(0).Item("保険分請求額").ToString) = 2, Left(objDt(0).Item("保険分請求額").ToString, 1), "")))))
                ' A claim amount equal to zero leaves column 106 blank. Any nonzero amount writes
                ' its last character here.
                .Cells(47, 106) = IIf(CDbl(objDt(0).Item("保険分請求額").ToString) = 0, "", Right(objDt(0).Item("保険分請求額").ToString, 1))
            End If

            If IsDBNull(objDt(0).Item("保険分請求額").ToString) Then
                .Cells(47, 91) = ""
                .Cells(47, 94) = ""
                .Cells(47, 97) = ""
                .Cells(47, 100) = ""
                .Cells(47, 103) = ""
                .Cells(47, 106) = ""
            End If

            '軽減率 120202 
            If Not IsDBNull(objDt(0).Item("軽減率")) Then
                ' 軽減率 is held as a fraction, and its percentage goes one digit to a cell to one
                ' decimal place: column 23 gets "1" only when the rate is exactly 1, and columns
                ' 27, 31 and 35 the tens, ones and tenths, so 0.25 fills 2, 5, 0. A rate of 0
                ' leaves all four cells blank.
                .Cells(50, 23) = IIf(CDbl(objDt(0).Item("軽減率").ToString) = 1, "1", "")
                ' Mid starts at position 2 because position 1 holds the hundreds digit, which only
                ' a rate of 1 produces and which column 23 writes on its own. For a rate of 1, the
                ' text is "100.0", so columns 27, 31 and 35 get 0, 0 and 0 next to the 1 in column
                ' 23.
                .Cells(50, 27) = IIf(CDbl(objDt(0).Item("軽減率").ToString) = 0, "", Mid(Format(CDbl(objDt(0).Item("軽減率").ToString) * 100, "000.0"), 2, 1))
                ' Position 3 is the ones digit of the percentage: 0.125 becomes 12.5, formatted as
                ' "012.5", which fills 1, 2 and 5 across columns 27, 31 and 35.
                .Cells(50, 31) = IIf(CDbl(objDt(0).Item("軽減率").ToString) = 0, "", Mid(Format(CDbl(objDt(0).Item("軽減率").ToString) * 100, "000.0"), 3, 1))
                ' The tenths digit is the last character of the formatted text. Format rounds to
                ' one decimal place, so 0.1234 becomes "012.3" and 3 goes here.
                .Cells(50, 35) = IIf(CDbl(objDt(0).Item("軽減率").ToString) = 0, "", Right(Format(CDbl(objDt(0).Item("軽減率").ToString) * 100, "000.0"), 1))
            End If

        End With
        End If

        ' With alerts off, SaveAs overwrites an existing file of the same name in Documents
        ' without asking; alerts are switched back on after the save and close.
        xlApp.DisplayAlerts = False
        ' Saving and closing happen only when Excel reports version 12 or later, which reads and
        ' writes the .xlsx format used in the file name; on older versions the filled workbook is
        ' neither saved nor closed here.
        If xlApp.Version >= 12 Then
            ' The saved copy keeps the same name as the workbook it was opened from but goes to
            ' the user's Documents folder, so each resident and month gets its own file there.
            strFileName = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\施設サービス介護給付費明細書（様式第八）(" + 提供サービス_実績フォロー.氏名.Text + "_" + 提供サービス_実績フォロー.cbo実施年月.Text + ").xlsx"
            ' ActiveWorkbook is used here instead of xlBook, so the book opened above must still
            ' be the active one when this line runs.
            xlApp.ActiveWorkbook.SaveAs(Filename:=strFileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' The workbook has already been saved under the Documents name, so SaveChanges:=True
            ' writes to that file again.
            xlApp.ActiveWorkbook.Close(SaveChanges:=True)
        End If
        ' This line runs only when nothing threw. The Finally block switches alerts off again
        ' before Quit, so Quit does not stop on a save prompt in the hidden instance, including
        ' when the version check skipped the save and the book is still open.
        xlApp.DisplayAlerts = True

        Finally
            ' References are handed to MRComObject from the innermost object outward: worksheet,
            ' Sheets collection, workbook, Workbooks collection. The Application comes last, after
            ' Quit.
            MRComObject(xlWSheet)
            MRComObject(xlWSheets)
            MRComObject(xlBook)
            MRComObject(xlBooks)
            ' Set here as well because this line also runs after an exception that skipped the
            ' earlier setting. That keeps Quit from waiting on a dialog nobody can see.
            xlApp.DisplayAlerts = False
            ' Ends the instance started by CreateObject; with alerts off, changes that were never
            ' saved are discarded.
            xlApp.Quit()
            ' The Application reference is handed over only after Quit, because Quit needs a live
            ' reference to the instance.
            MRComObject(xlApp)
        End Try
    End Sub
End Module
