' Builds one filled certificate workbook from a single 様式第八 record. The inputs come from
' 提供サービス_実績フォロー: 氏名 and cbo実施年月 pick the workbook file, and cbo実施年月 with txt整理番号 pick the database
' row, so the form must be filled before the call. Control runs straight through. It starts a
' hidden Excel, opens the workbook, opens a Jet connection and fills a DataTable, writes sheet
' rows 42 to 47 and 50, and saves. In Finally it disposes the connection, hands every COM
' reference to MRComObject and quits Excel. Field suffixes 1 to 4 map to rows 42 to 45, totals to
' row 46 and the claim to row 47.
Option Strict Off
Option Explicit On
Partial Module 帳票サービス提供証明書17作成

    ''' <summary>
    ''' Fills the service provision certificate for the service user and month shown on
    ''' 提供サービス_実績フォロー. It copies the monthly 様式第八 record into the template's digit boxes, then saves
    ''' a copy under the user's Documents folder. Each amount is written one digit per box,
    ''' right-aligned, and boxes on the left stay blank when the number is shorter.
    ''' </summary>
    Public Sub サービス提供証明書17_2()


        ''  ExcelのBookオブジェクトを宣言
        Dim xlApp As Microsoft.Office.Interop.Excel.Application '//アプリケーション
        ' The Workbooks collection, the workbook, the sheet collection and the sheet are each kept
        ' in their own variable rather than reached through a chain such as xlApp.Workbooks.Open.
        ' This lets the Finally block pass every one of them to MRComObject before Excel is quit.
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks '//ワークブックコレクション
        ' xlBook is the only workbook this Excel instance opens. The save step later reaches it
        ' through ActiveWorkbook rather than through this variable.
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook '//ワークブック
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets '//ワークシートコレクション
        ' xlWs is the target of the With block, so every .Cells write in this method lands on this
        ' one sheet.
        Dim xlWs As Microsoft.Office.Interop.Excel.Worksheet '//ワークシート

        ' strBook is used once, for Open. The save step rebuilds the identical string as savename,
        ' so a change to the naming pattern has to be made in both places or the save will go to a
        ' different file than the one opened.
        Dim strBook As String

        ' The connection is declared outside Try so Finally can reach it. An object variable
        ' starts as Nothing in VB. If Open on the workbook throws before the connection is
        ' created, the IsNot Nothing test in Finally skips Dispose.
        Dim cnn1 As System.Data.OleDb.OleDbConnection
        Dim da1 As System.Data.OleDb.OleDbDataAdapter
        ' dt1 holds the query result in memory. Every value written to the sheet is read from its
        ' first row, and nothing is written back to the database.
        Dim dt1 As System.Data.DataTable

        '  Excelアプリケーションオブジェクトを生成する
        xlApp = New Microsoft.Office.Interop.Excel.Application
        ' Try starts after the Excel instance exists. From here on any exception, such as a
        ' missing workbook file at Open or an empty query result at dt1(0), still reaches the
        ' Finally that quits Excel. A failure while creating the Application itself is outside
        ' this protection.
        Try
        'Bookオブジェクトを生成する
        xlBooks = xlApp.Workbooks

        ' The workbook must already exist at this path. Its name is built from the user's name and
        ' the selected month, so both text boxes must hold the same values that were used when the
        ' file was made.
        strBook = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書17(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument is ReadOnly = False, so the book opens writable. All cell writes
        ' below go into this workbook.
        xlBook = xlBooks.Open(strBook, , False)


        'Sheetオブジェクトを生成する
        xlSheets = xlBook.Worksheets

        ' Only the first worksheet is filled. The template's layout must keep the form on sheet 1.
        xlWs = xlSheets.Item(1)
        ''
        ' Excel起動、Visibleプロパティを設定しないと非表示表示
        xlApp.Visible = False

        ''  Excel起動、Visibleプロパティを設定しないと非表示表示
        xlApp.Visible = False

        'DB:利用者ID
        cnn1 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The connection is opened explicitly before Fill. Fill leaves an already open connection
        ' open, so it stays open through all the sheet writing and is closed only by Dispose in
        ' Finally.
        cnn1.Open()

        ' 整理番号 goes through Val, so the SQL always gets a number. Leading digits are kept and
        ' anything after them is dropped ("12abc" becomes 12); text with no leading digit becomes
        ' 0.
        da1 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第八 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cnn1)
        ' Jet OLE DB binds "?" markers by position, not by name. This parameter fills the first
        ' "?", which is 実施年月.
        da1.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        ' Column names used with Item below, such as 負担限度額1 or 保険分請求額, must exist in 様式第八 exactly
        ' as written. DataRow.Item with an unknown name throws ArgumentException, which stops the
        ' fill and leaves the workbook unsaved.
        dt1 = New System.Data.DataTable()
        ' Every read below uses dt1(0). At least one row must match, or the first access throws.
        ' When several rows match, only the first is printed.
        da1.Fill(dt1)

        ' Inside this With block, rows 42 to 45 carry the four service lines (field suffixes 1 to
        ' 4), row 46 the totals, row 47 the insurance claim and row 50 the reduction rate. The
        ' boxes for one amount sit three columns apart.
        With xlWs


            ' The 負担限度額 boxes are columns 55, 58, 61 and 64, three columns apart, one digit each.
            ' For example, "1234" gives 1, 2, 3, 4, and "392" gives blank, 3, 9, 2.
            If IsDBNull(dt1(0).Item("負担限度額1")) = False Then

                ' IIf evaluates both arms every time, so each Left and Mid runs even on short
                ' strings. Mid returns "" when the start is past the end of the string, so a short
                ' value leaves the box empty instead of failing.
                .Cells(42, 55) = IIf(Len(dt1(0).Item("負担限度額1").ToString) = 4, Left(dt1(0).Item("負担限度額1").ToString, 1), "")
                ' The second box takes the second character of a four-digit value or the first
                ' character of a three-digit value. A five-digit value such as "12345" matches no
                ' length test in the first three boxes, so only its ones digit "5" appears.
                .Cells(42, 58) = IIf(Len(dt1(0).Item("負担限度額1").ToString) = 4, Mid(dt1(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(dt1(0).Item("負担限度額1").ToString) = 3, Left(dt1(0).Item("負担限度額1").ToString, 1), ""))
                ' The third box (tens) takes character 3 of four, character 2 of three, or
                ' character 1 of two. For "85" the four boxes read blank, blank, 8, 5.
                .Cells(42, 61) = IIf(Len(dt1(0).Item("負担限度額1").ToString) = 4, Mid(dt1(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(dt1(0).Item("負担限度額1").ToString) = 3, Mid(dt1(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(dt1(0).Item("負担限度額1").ToString) = 2, Left(dt1(0).Item("負担限度額1").ToString, 1), "")))
                ' Option Strict Off turns this string-to-0 comparison into a numeric one. A stored
                ' 0 therefore leaves the ones box blank, and the boxes to its left are blank as
                ' well, so the whole limit prints empty.
                .Cells(42, 64) = IIf(dt1(0).Item("負担限度額1").ToString = 0, "", Right(dt1(0).Item("負担限度額1").ToString, 1))

            End If

            If IsDBNull(dt1(0).Item("負担限度額2").ToString) = False Then

                ' Same four-box layout as the first limit, one row lower at 43. Rows 44 and 45
                ' below take 負担限度額3 and 負担限度額4.
                .Cells(43, 55) = IIf(Len(dt1(0).Item("負担限度額2").ToString) = 4, Left(dt1(0).Item("負担限度額2").ToString, 1), "")
                .Cells(43, 58) = IIf(Len(dt1(0).Item("負担限度額2").ToString) = 4, Mid(dt1(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(dt1(0).Item("負担限度額2").ToString) = 3, Left(dt1(0).Item("負担限度額2").ToString, 1), ""))
                ' For "392" this tens box takes Mid(2) = "9". For "7" none of the length tests
                ' match and it stays blank, so only the ones box is filled.
                .Cells(43, 61) = IIf(Len(dt1(0).Item("負担限度額2").ToString) = 4, Mid(dt1(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(dt1(0).Item("負担限度額2").ToString) = 3, Mid(dt1(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(dt1(0).Item("負担限度額2").ToString) = 2, Left(dt1(0).Item("負担限度額2").ToString, 1), "")))
                ' Only the ones box looks at the whole value. For "1200" it still prints "0",
                ' because the test compares the full number 1200 with 0, not the digit.
                .Cells(43, 64) = IIf(dt1(0).Item("負担限度額2").ToString = 0, "", Right(dt1(0).Item("負担限度額2").ToString, 1))
            End If
            ' The third limit goes to row 44, and its box columns and digit rules match the rows
            ' above.
            If IsDBNull(dt1(0).Item("負担限度額3").ToString) = False Then

                .Cells(44, 55) = IIf(Len(dt1(0).Item("負担限度額3").ToString) = 4, Left(dt1(0).Item("負担限度額3").ToString, 1), "")
                .Cells(44, 58) = IIf(Len(dt1(0).Item("負担限度額3").ToString) = 4, Mid(dt1(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(dt1(0).Item("負担限度額3").ToString) = 3, Left(dt1(0).Item("負担限度額3").ToString, 1), ""))
                .Cells(44, 61) = IIf(Len(dt1(0).Item("負担限度額3").ToString) = 4, Mid(dt1(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(dt1(0).Item("負担限度額3").ToString) = 3, Mid(dt1(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(dt1(0).Item("負担限度額3").ToString) = 2, Left(dt1(0).Item("負担限度額3").ToString, 1), "")))
                .Cells(44, 64) = IIf(dt1(0).Item("負担限度額3").ToString = 0, "", Right(dt1(0).Item("負担限度額3").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("負担限度額4").ToString) = False Then

                .Cells(45, 55) = IIf(Len(dt1(0).Item("負担限度額4").ToString) = 4, Left(dt1(0).Item("負担限度額4").ToString, 1), "")
                .Cells(45, 58) = IIf(Len(dt1(0).Item("負担限度額4").ToString) = 4, Mid(dt1(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(dt1(0).Item("負担限度額4").ToString) = 3, Left(dt1(0).Item("負担限度額4").ToString, 1), ""))
                .Cells(45, 61) = IIf(Len(dt1(0).Item("負担限度額4").ToString) = 4, Mid(dt1(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(dt1(0).Item("負担限度額4").ToString) = 3, Mid(dt1(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(dt1(0).Item("負担限度額4").ToString) = 2, Left(dt1(0).Item("負担限度額4").ToString, 1), "")))
                .Cells(45, 64) = IIf(dt1(0).Item("負担限度額4").ToString = 0, "", Right(dt1(0).Item("負担限度額4").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("日数1").ToString) = False Then

                ' 日数 uses two boxes, columns 67 and 70. For example, 15 gives 1 and 5, 7 gives
                ' blank and 7, and 0 leaves both blank.
                .Cells(42, 67) = IIf(Len(dt1(0).Item("日数1").ToString) = 2, Left(dt1(0).Item("日数1").ToString, 1), "")
                ' The ones box for days is blank only when the whole count is 0. A three-digit
                ' value such as "123" fails the length test on column 67 and shows only "3" in
                ' column 70.
                .Cells(42, 70) = IIf(dt1(0).Item("日数1").ToString = 0, "", Right(dt1(0).Item("日数1").ToString, 1))

            End If
            If IsDBNull(dt1(0).Item("日数2").ToString) = False Then
                .Cells(43, 67) = IIf(Len(dt1(0).Item("日数2").ToString) = 2, Left(dt1(0).Item("日数2").ToString, 1), "")
                .Cells(43, 70) = IIf(dt1(0).Item("日数2").ToString = 0, "", Right(dt1(0).Item("日数2").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("日数3").ToString) = False Then
                .Cells(44, 67) = IIf(Len(dt1(0).Item("日数3").ToString) = 2, Left(dt1(0).Item("日数3").ToString, 1), "")
                .Cells(44, 70) = IIf(dt1(0).Item("日数3").ToString = 0, "", Right(dt1(0).Item("日数3").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("日数4").ToString) = False Then

                .Cells(45, 67) = IIf(Len(dt1(0).Item("日数4").ToString) = 2, Left(dt1(0).Item("日数4").ToString, 1), "")
                .Cells(45, 70) = IIf(dt1(0).Item("日数4").ToString = 0, "", Right(dt1(0).Item("日数4").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("費用額1").ToString) = False Then

                ' 費用額 uses six boxes, columns 73 to 88, three apart. For example, "123456" gives
                ' 1, 2, 3, 4, 5, 6 from left to right.
                .Cells(42, 73) = IIf(Len(dt1(0).Item("費用額1").ToString) = 6, Left(dt1(0).Item("費用額1").ToString, 1), "")
                ' Trace a four-digit cost "1234". Columns 73 and 76 are blank because the length
                ' is neither 6 nor 5. Column 79 gets Left = "1", column 82 Mid(2) = "2", column 85
                ' Mid(3) = "3" and column 88 Right = "4".
                .Cells(42, 76) = IIf(Len(dt1(0).Item("費用額1").ToString) = 6, Mid(dt1(0).Item("費用額1").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 5, Left(dt1(0).Item("費用額1").ToString, 1), ""))
                .Cells(42, 79) = IIf(Len(dt1(0).Item("費用額1").ToString) = 6, Mid(dt1(0).Item("費用額1").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 5, Mid(dt1(0).Item("費用額1").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 4, Left(dt1(0).Item("費用額1").ToString, 1), "")))
                .Cells(42, 82) = IIf(Len(dt1(0).Item("費用額1").ToString) = 6, Mid(dt1(0).Item("費用額1").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 5, Mid(dt1(0).Item("費用額1").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 4, Mid(dt1(0).Item("費用額1").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 3, Left(dt1(0).Item("費用額1").ToString, 1), ""))))
                ' The fifth box (tens) is the deepest nest. It takes character 5, 4, 3, 2 or 1 for
                ' lengths 6, 5, 4, 3 or 2, which is always the second-to-last character. A
                ' one-digit value falls through every test and leaves it blank.
                .Cells(42, 85) = IIf(Len(dt1(0).Item("費用額1").ToString) = 6, Mid(dt1(0).Item("費用額1").ToString, 5, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 5, Mid(dt1(0).Item("費用額1").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 4, Mid(dt1(0).Item("費用額1").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 3, Mid(dt1(0).Item("費用額1").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額1").ToString) = 2, Left(dt1(0).Item("費用額1").ToString, 1), "")))))
                ' The ones box always gets the last character through Right, unless the whole
                ' value equals 0.
                .Cells(42, 88) = IIf(dt1(0).Item("費用額1").ToString = 0, "", Right(dt1(0).Item("費用額1").ToString, 1))

            End If
            If IsDBNull(dt1(0).Item("費用額2").ToString) = False Then

                .Cells(43, 73) = IIf(Len(dt1(0).Item("費用額2").ToString) = 6, Left(dt1(0).Item("費用額2").ToString, 1), "")
                .Cells(43, 76) = IIf(Len(dt1(0).Item("費用額2").ToString) = 6, Mid(dt1(0).Item("費用額2").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 5, Left(dt1(0).Item("費用額2").ToString, 1), ""))
                .Cells(43, 79) = IIf(Len(dt1(0).Item("費用額2").ToString) = 6, Mid(dt1(0).Item("費用額2").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 5, Mid(dt1(0).Item("費用額2").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 4, Left(dt1(0).Item("費用額2").ToString, 1), "")))
                .Cells(43, 82) = IIf(Len(dt1(0).Item("費用額2").ToString) = 6, Mid(dt1(0).Item("費用額2").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 5, Mid(dt1(0).Item("費用額2").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 4, Mid(dt1(0).Item("費用額2").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 3, Left(dt1(0).Item("費用額2").ToString, 1), ""))))
                .Cells(43, 85) = IIf(Len(dt1(0).Item("費用額2").ToString) = 6, Mid(dt1(0).Item("費用額2").ToString, 5, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 5, Mid(dt1(0).Item("費用額2").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 4, Mid(dt1(0).Item("費用額2").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 3, Mid(dt1(0).Item("費用額2").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額2").ToString) = 2, Left(dt1(0).Item("費用額2").ToString, 1), "")))))

                .Cells(43, 88) = IIf(dt1(0).Item("費用額2").ToString = 0, "", Right(dt1(0).Item("費用額2").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("費用額3").ToString) = False Then

                .Cells(44, 73) = IIf(Len(dt1(0).Item("費用額3").ToString) = 6, Left(dt1(0).Item("費用額3").ToString, 1), "")
                .Cells(44, 76) = IIf(Len(dt1(0).Item("費用額3").ToString) = 6, Mid(dt1(0).Item("費用額3").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 5, Left(dt1(0).Item("費用額3").ToString, 1), ""))
                .Cells(44, 79) = IIf(Len(dt1(0).Item("費用額3").ToString) = 6, Mid(dt1(0).Item("費用額3").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 5, Mid(dt1(0).Item("費用額3").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 4, Left(dt1(0).Item("費用額3").ToString, 1), "")))
                .Cells(44, 82) = IIf(Len(dt1(0).Item("費用額3").ToString) = 6, Mid(dt1(0).Item("費用額3").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 5, Mid(dt1(0).Item("費用額3").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 4, Mid(dt1(0).Item("費用額3").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 3, Left(dt1(0).Item("費用額3").ToString, 1), ""))))
                .Cells(44, 85) = IIf(Len(dt1(0).Item("費用額3").ToString) = 6, Mid(dt1(0).Item("費用額3").ToString, 5, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 5, Mid(dt1(0).Item("費用額3").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 4, Mid(dt1(0).Item("費用額3").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 3, Mid(dt1(0).Item("費用額3").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額3").ToString) = 2, Left(dt1(0).Item("費用額3").ToString, 1), "")))))
                .Cells(44, 88) = IIf(dt1(0).Item("費用額3").ToString = 0, "", Right(dt1(0).Item("費用額3").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("費用額4").ToString) = False Then

                .Cells(45, 73) = IIf(Len(dt1(0).Item("費用額4").ToString) = 6, Left(dt1(0).Item("費用額4").ToString, 1), "")
                .Cells(45, 76) = IIf(Len(dt1(0).Item("費用額4").ToString) = 6, Mid(dt1(0).Item("費用額4").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 5, Left(dt1(0).Item("費用額4").ToString, 1), ""))
                .Cells(45, 79) = IIf(Len(dt1(0).Item("費用額4").ToString) = 6, Mid(dt1(0).Item("費用額4").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 5, Mid(dt1(0).Item("費用額4").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 4, Left(dt1(0).Item("費用額4").ToString, 1), "")))
                .Cells(45, 82) = IIf(Len(dt1(0).Item("費用額4").ToString) = 6, Mid(dt1(0).Item("費用額4").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 5, Mid(dt1(0).Item("費用額4").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 4, Mid(dt1(0).Item("費用額4").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 3, Left(dt1(0).Item("費用額4").ToString, 1), ""))))
                .Cells(45, 85) = IIf(Len(dt1(0).Item("費用額4").ToString) = 6, Mid(dt1(0).Item("費用額4").ToString, 5, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 5, Mid(dt1(0).Item("費用額4").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 4, Mid(dt1(0).Item("費用額4").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 3, Mid(dt1(0).Item("費用額4").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額4").ToString) = 2, Left(dt1(0).Item("費用額4").ToString, 1), "")))))
                .Cells(45, 88) = IIf(dt1(0).Item("費用額4").ToString = 0, "", Right(dt1(0).Item("費用額4").ToString, 1))

            End If
            ' This runs after the fill above and overwrites it. A row whose value begins with "0"
            ' is cleared in all six boxes, so a zero cost prints as an empty row. Moving these
            ' blocks above the fill would let the fill write over the cleared boxes.
            If Left(dt1(0).Item("費用額1").ToString, 1) = 0 Then
                .Cells(42, 73) = ""
                .Cells(42, 76) = ""
                .Cells(42, 79) = ""
                .Cells(42, 82) = ""
                .Cells(42, 85) = ""
                .Cells(42, 88) = ""

            End If
            ' Each row is tested against its own field, so one cost line can be cleared while the
            ' others keep their digits.
            If Left(dt1(0).Item("費用額2").ToString, 1) = 0 Then
                .Cells(43, 73) = ""
                .Cells(43, 76) = ""
                .Cells(43, 79) = ""
                .Cells(43, 82) = ""
                .Cells(43, 85) = ""
                .Cells(43, 88) = ""

            End If
            If Left(dt1(0).Item("費用額3").ToString, 1) = 0 Then
                .Cells(44, 73) = ""
                .Cells(44, 76) = ""
                .Cells(44, 79) = ""
                .Cells(44, 82) = ""
                .Cells(44, 85) = ""
                .Cells(44, 88) = ""

            End If
            If Left(dt1(0).Item("費用額4").ToString, 1) = 0 Then

                .Cells(45, 73) = ""
                .Cells(45, 76) = ""
                .Cells(45, 79) = ""
                .Cells(45, 82) = ""
                .Cells(45, 85) = ""
                .Cells(45, 88) = ""

            End If

            ' 保険分 uses the same six-box layout as 費用額, in columns 91 to 106.
            If IsDBNull(dt1(0).Item("保険分1").ToString) = False Then
                ' Trace a five-digit insurance share "98765". Column 91 is blank, then 94 gets
                ' "9", 97 "8", 100 "7", 103 "6" and 106 "5".
                .Cells(42, 91) = IIf(Len(dt1(0).Item("保険分1").ToString) = 6, Left(dt1(0).Item("保険分1").ToString, 1), "")
                .Cells(42, 94) = IIf(Len(dt1(0).Item("保険分1").ToString) = 6, Mid(dt1(0).Item("保険分1").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 5, Left(dt1(0).Item("保険分1").ToString, 1), ""))
                .Cells(42, 97) = IIf(Len(dt1(0).Item("保険分1").ToString) = 6, Mid(dt1(0).Item("保険分1").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 5, Mid(dt1(0).Item("保険分1").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 4, Left(dt1(0).Item("保険分1").ToString, 1), "")))
                .Cells(42, 100) = IIf(Len(dt1(0).Item("保険分1").ToString) = 6, Mid(dt1(0).Item("保険分1").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 5, Mid(dt1(0).Item("保険分1").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 4, Mid(dt1(0).Item("保険分1").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 3, Left(dt1(0).Item("保険分1").ToString, 1), ""))))
                .Cells(42, 103) = IIf(Len(dt1(0).Item("保険分1").ToString) = 6, Mid(dt1(0).Item("保険分1").ToString, 5, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 5, Mid(dt1(0).Item("保険分1").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 4, Mid(dt1(0).Item("保険分1").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 3, Mid(dt1(0).Item("保険分1").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分1").ToString) = 2, Left(dt1(0).Item("保険分1").ToString, 1), "")))))
                .Cells(42, 106) = IIf(dt1(0).Item("保険分1").ToString = 0, "", Right(dt1(0).Item("保険分1").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("保険分2").ToString) = False Then
                .Cells(43, 91) = IIf(Len(dt1(0).Item("保険分2").ToString) = 6, Left(dt1(0).Item("保険分2").ToString, 1), "")
                .Cells(43, 94) = IIf(Len(dt1(0).Item("保険分2").ToString) = 6, Mid(dt1(0).Item("保険分2").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 5, Left(dt1(0).Item("保険分2").ToString, 1), ""))
                .Cells(43, 97) = IIf(Len(dt1(0).Item("保険分2").ToString) = 6, Mid(dt1(0).Item("保険分2").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 5, Mid(dt1(0).Item("保険分2").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 4, Left(dt1(0).Item("保険分2").ToString, 1), "")))
                .Cells(43, 100) = IIf(Len(dt1(0).Item("保険分2").ToString) = 6, Mid(dt1(0).Item("保険分2").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 5, Mid(dt1(0).Item("保険分2").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 4, Mid(dt1(0).Item("保険分2").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 3, Left(dt1(0).Item("保険分2").ToString, 1), ""))))
                .Cells(43, 103) = IIf(Len(dt1(0).Item("保険分2").ToString) = 6, Mid(dt1(0).Item("保険分2").ToString, 5, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 5, Mid(dt1(0).Item("保険分2").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 4, Mid(dt1(0).Item("保険分2").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 3, Mid(dt1(0).Item("保険分2").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分2").ToString) = 2, Left(dt1(0).Item("保険分2").ToString, 1), "")))))
                .Cells(43, 106) = IIf(dt1(0).Item("保険分2").ToString = 0, "", Right(dt1(0).Item("保険分2").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("保険分3").ToString) = False Then
                .Cells(44, 91) = IIf(Len(dt1(0).Item("保険分3").ToString) = 6, Left(dt1(0).Item("保険分3").ToString, 1), "")
                .Cells(44, 94) = IIf(Len(dt1(0).Item("保険分3").ToString) = 6, Mid(dt1(0).Item("保険分3").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 5, Left(dt1(0).Item("保険分3").ToString, 1), ""))
                .Cells(44, 97) = IIf(Len(dt1(0).Item("保険分3").ToString) = 6, Mid(dt1(0).Item("保険分3").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 5, Mid(dt1(0).Item("保険分3").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 4, Left(dt1(0).Item("保険分3").ToString, 1), "")))
                .Cells(44, 100) = IIf(Len(dt1(0).Item("保険分3").ToString) = 6, Mid(dt1(0).Item("保険分3").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 5, Mid(dt1(0).Item("保険分3").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 4, Mid(dt1(0).Item("保険分3").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 3, Left(dt1(0).Item("保険分3").ToString, 1), ""))))
                .Cells(44, 103) = IIf(Len(dt1(0).Item("保険分3").ToString) = 6, Mid(dt1(0).Item("保険分3").ToString, 5, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 5, Mid(dt1(0).Item("保険分3").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 4, Mid(dt1(0).Item("保険分3").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 3, Mid(dt1(0).Item("保険分3").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分3").ToString) = 2, Left(dt1(0).Item("保険分3").ToString, 1), "")))))
                .Cells(44, 106) = IIf(dt1(0).Item("保険分3").ToString = 0, "", Right(dt1(0).Item("保険分3").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("保険分4").ToString) = False Then
                .Cells(45, 91) = IIf(Len(dt1(0).Item("保険分4").ToString) = 6, Left(dt1(0).Item("保険分4").ToString, 1), "")
                .Cells(45, 94) = IIf(Len(dt1(0).Item("保険分4").ToString) = 6, Mid(dt1(0).Item("保険分4").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 5, Left(dt1(0).Item("保険分4").ToString, 1), ""))
                .Cells(45, 97) = IIf(Len(dt1(0).Item("保険分4").ToString) = 6, Mid(dt1(0).Item("保険分4").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 5, Mid(dt1(0).Item("保険分4").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 4, Left(dt1(0).Item("保険分4").ToString, 1), "")))
                .Cells(45, 100) = IIf(Len(dt1(0).Item("保険分4").ToString) = 6, Mid(dt1(0).Item("保険分4").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 5, Mid(dt1(0).Item("保険分4").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 4, Mid(dt1(0).Item("保険分4").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 3, Left(dt1(0).Item("保険分4").ToString, 1), ""))))
                .Cells(45, 103) = IIf(Len(dt1(0).Item("保険分4").ToString) = 6, Mid(dt1(0).Item("保険分4").ToString, 5, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 5, Mid(dt1(0).Item("保険分4").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 4, Mid(dt1(0).Item("保険分4").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 3, Mid(dt1(0).Item("保険分4").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分4").ToString) = 2, Left(dt1(0).Item("保険分4").ToString, 1), "")))))
                .Cells(45, 106) = IIf(dt1(0).Item("保険分4").ToString = 0, "", Right(dt1(0).Item("保険分4").ToString, 1))
            End If
            ' Same clearing rule as for 費用額. It must stay after the 保険分 fill for the same reason.
            If Left(dt1(0).Item("保険分1").ToString, 1) = 0 Then
                ' This clears only columns 91 to 106 of row 42. The cost boxes in the same row
                ' were handled by the earlier clearing block.
                .Cells(42, 91) = ""
                .Cells(42, 94) = ""
                .Cells(42, 97) = ""
                .Cells(42, 100) = ""
                .Cells(42, 103) = ""
                .Cells(42, 106) = ""
            End If
            If Left(dt1(0).Item("保険分2").ToString, 1) = 0 Then
                .Cells(43, 91) = ""
                .Cells(43, 94) = ""
                .Cells(43, 97) = ""
                .Cells(43, 100) = ""
                .Cells(43, 103) = ""
                .Cells(43, 106) = ""
            End If
            If Left(dt1(0).Item("保険分3").ToString, 1) = 0 Then
                .Cells(44, 91) = ""
                .Cells(44, 94) = ""
                .Cells(44, 97) = ""
                .Cells(44, 100) = ""
                .Cells(44, 103) = ""
                .Cells(44, 106) = ""
            End If
            If Left(dt1(0).Item("保険分4").ToString, 1) = 0 Then
                .Cells(45, 91) = ""
                .Cells(45, 94) = ""
                .Cells(45, 97) = ""
                .Cells(45, 100) = ""
                .Cells(45, 103) = ""
                .Cells(45, 106) = ""
            End If

            ' 利用者負担額 uses five boxes, columns 130 to 142. For example, "12345" gives 1, 2, 3, 4,
            ' 5, and "987" gives blank, blank, 9, 8, 7.
            If IsDBNull(dt1(0).Item("利用者負担額1").ToString) = False Then
                ' Trace "2500". Column 130 is blank, then 133 gets "2", 136 "5", 139 "0" and 142
                ' "0". Unlike 費用額 and 保険分, no clearing block follows the 利用者負担額 fill, so a value
                ' of 0 relies on the fill alone. The fill leaves all five boxes blank for it.
                .Cells(42, 130) = IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 5, Left(dt1(0).Item("利用者負担額1").ToString, 1), "")
                .Cells(42, 133) = IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 5, Mid(dt1(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 4, Left(dt1(0).Item("利用者負担額1").ToString, 1), ""))
                .Cells(42, 136) = IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 5, Mid(dt1(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 4, Mid(dt1(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 3, Left(dt1(0).Item("利用者負担額1").ToString, 1), "")))
                .Cells(42, 139) = IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 5, Mid(dt1(0).Item("利用者負担額1").ToString, 4, 1), IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 4, Mid(dt1(0).Item("利用者負担額1").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 3, Mid(dt1(0).Item("利用者負担額1").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額1").ToString) = 2, Left(dt1(0).Item("利用者負担額1").ToString, 1), ""))))
                .Cells(42, 142) = IIf(dt1(0).Item("利用者負担額1").ToString = 0, "", Right(dt1(0).Item("利用者負担額1").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("利用者負担額2").ToString) = False Then
                .Cells(43, 130) = IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 5, Left(dt1(0).Item("利用者負担額2").ToString, 1), "")
                .Cells(43, 133) = IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 5, Mid(dt1(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 4, Left(dt1(0).Item("利用者負担額2").ToString, 1), ""))
                .Cells(43, 136) = IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 5, Mid(dt1(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 4, Mid(dt1(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 3, Left(dt1(0).Item("利用者負担額2").ToString, 1), "")))
                .Cells(43, 139) = IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 5, Mid(dt1(0).Item("利用者負担額2").ToString, 4, 1), IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 4, Mid(dt1(0).Item("利用者負担額2").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 3, Mid(dt1(0).Item("利用者負担額2").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額2").ToString) = 2, Left(dt1(0).Item("利用者負担額2").ToString, 1), ""))))
                .Cells(43, 142) = IIf(dt1(0).Item("利用者負担額2").ToString = 0, "", Right(dt1(0).Item("利用者負担額2").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("利用者負担額3").ToString) = False Then
                .Cells(44, 130) = IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 5, Left(dt1(0).Item("利用者負担額3").ToString, 1), "")
                .Cells(44, 133) = IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 5, Mid(dt1(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 4, Left(dt1(0).Item("利用者負担額3").ToString, 1), ""))
                .Cells(44, 136) = IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 5, Mid(dt1(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 4, Mid(dt1(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 3, Left(dt1(0).Item("利用者負担額3").ToString, 1), "")))
                .Cells(44, 139) = IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 5, Mid(dt1(0).Item("利用者負担額3").ToString, 4, 1), IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 4, Mid(dt1(0).Item("利用者負担額3").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 3, Mid(dt1(0).Item("利用者負担額3").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額3").ToString) = 2, Left(dt1(0).Item("利用者負担額3").ToString, 1), ""))))
                .Cells(44, 142) = IIf(dt1(0).Item("利用者負担額3").ToString = 0, "", Right(dt1(0).Item("利用者負担額3").ToString, 1))
            End If
            If IsDBNull(dt1(0).Item("利用者負担額4").ToString) = False Then
                .Cells(45, 130) = IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 5, Left(dt1(0).Item("利用者負担額4").ToString, 1), "")
                .Cells(45, 133) = IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 5, Mid(dt1(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 4, Left(dt1(0).Item("利用者負担額4").ToString, 1), ""))
                .Cells(45, 136) = IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 5, Mid(dt1(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 4, Mid(dt1(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 3, Left(dt1(0).Item("利用者負担額4").ToString, 1), "")))
                .Cells(45, 139) = IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 5, Mid(dt1(0).Item("利用者負担額4").ToString, 4, 1), IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 4, Mid(dt1(0).Item("利用者負担額4").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 3, Mid(dt1(0).Item("利用者負担額4").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額4").ToString) = 2, Left(dt1(0).Item("利用者負担額4").ToString, 1), ""))))
                .Cells(45, 142) = IIf(dt1(0).Item("利用者負担額4").ToString = 0, "", Right(dt1(0).Item("利用者負担額4").ToString, 1))
            End If

            ' Row 46 holds the totals. It uses the same column positions as the per-line 費用額
            ' boxes, so the total sits under its own column.
            If IsDBNull(dt1(0).Item("費用額合計").ToString) = False Then
                ' For a total of "123456" each of the six boxes gets one digit in order. A
                ' seven-digit total would match no length test and show only its last digit in
                ' column 88.
                .Cells(46, 73) = IIf(Len(dt1(0).Item("費用額合計").ToString) = 6, Left(dt1(0).Item("費用額合計").ToString, 1), "")
                .Cells(46, 76) = IIf(Len(dt1(0).Item("費用額合計").ToString) = 6, Mid(dt1(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 5, Left(dt1(0).Item("費用額合計").ToString, 1), ""))
                .Cells(46, 79) = IIf(Len(dt1(0).Item("費用額合計").ToString) = 6, Mid(dt1(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 5, Mid(dt1(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 4, Left(dt1(0).Item("費用額合計").ToString, 1), "")))
                .Cells(46, 82) = IIf(Len(dt1(0).Item("費用額合計").ToString) = 6, Mid(dt1(0).Item("費用額合計").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 5, Mid(dt1(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 4, Mid(dt1(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 3, Left(dt1(0).Item("費用額合計").ToString, 1), ""))))
                .Cells(46, 85) = IIf(Len(dt1(0).Item("費用額合計").ToString) = 6, Mid(dt1(0).Item("費用額合計").ToString, 5, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 5, Mid(dt1(0).Item("費用額合計").ToString, 4, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 4, Mid(dt1(0).Item("費用額合計").ToString, 3, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 3, Mid(dt1(0).Item("費用額合計").ToString, 2, 1), IIf(Len(dt1(0).Item("費用額合計").ToString) = 2, Left(dt1(0).Item("費用額合計").ToString, 1), "")))))
                .Cells(46, 88) = IIf(dt1(0).Item("費用額合計").ToString = 0, "", Right(dt1(0).Item("費用額合計").ToString, 1))
            End If

            ' The 費用額合計 row is cleared the same way when the total begins with "0".
            If Left(dt1(0).Item("費用額合計").ToString, 1) = 0 Then
                ' This clearing touches only row 46, columns 73 to 88. The copayment total in the
                ' same row is written afterwards and has no clearing step.
                .Cells(46, 73) = ""
                .Cells(46, 76) = ""
                .Cells(46, 79) = ""
                .Cells(46, 82) = ""
                .Cells(46, 85) = ""
                .Cells(46, 88) = ""

            End If

            ' The copayment total goes in row 46, under the 利用者負担額 columns 130 to 142.
            If IsDBNull(dt1(0).Item("利用者負担額合計").ToString) = False Then
                ' The copayment total fills its five boxes from the right, like the per-line
                ' copayments. For example, "13500" gives 1, 3, 5, 0, 0 across columns 130 to 142.
                .Cells(46, 130) = IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 5, Left(dt1(0).Item("利用者負担額合計").ToString, 1), "")
                .Cells(46, 133) = IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 5, Mid(dt1(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 4, Left(dt1(0).Item("利用者負担額合計").ToString, 1), ""))
                .Cells(46, 136) = IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 5, Mid(dt1(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 4, Mid(dt1(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 3, Left(dt1(0).Item("利用者負担額合計").ToString, 1), "")))
                .Cells(46, 139) = IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 5, Mid(dt1(0).Item("利用者負担額合計").ToString, 4, 1), IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 4, Mid(dt1(0).Item("利用者負担額合計").ToString, 3, 1), IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 3, Mid(dt1(0).Item("利用者負担額合計").ToString, 2, 1), IIf(Len(dt1(0).Item("利用者負担額合計").ToString) = 2, Left(dt1(0).Item("利用者負担額合計").ToString, 1), ""))))
                .Cells(46, 142) = IIf(dt1(0).Item("利用者負担額合計").ToString = 0, "", Right(dt1(0).Item("利用者負担額合計").ToString, 1))
            End If
            ' 保険分請求額 is printed alone in row 47, using the 保険分 columns 91 to 106.
            If IsDBNull(dt1(0).Item("保険分請求額").ToString) = False Then
                ' The claim amount uses the six-box pattern. For example, "45000" gives blank, 4,
                ' 5, 0, 0, 0 in columns 91 to 106.
                .Cells(47, 91) = IIf(Len(dt1(0).Item("保険分請求額").ToString) = 6, Left(dt1(0).Item("保険分請求額").ToString, 1), "")
                .Cells(47, 94) = IIf(Len(dt1(0).Item("保険分請求額").ToString) = 6, Mid(dt1(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 5, Left(dt1(0).Item("保険分請求額").ToString, 1), ""))
                .Cells(47, 97) = IIf(Len(dt1(0).Item("保険分請求額").ToString) = 6, Mid(dt1(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 5, Mid(dt1(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 4, Left(dt1(0).Item("保険分請求額").ToString, 1), "")))
                .Cells(47, 100) = IIf(Len(dt1(0).Item("保険分請求額").ToString) = 6, Mid(dt1(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 5, Mid(dt1(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 4, Mid(dt1(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 3, Left(dt1(0).Item("保険分請求額").ToString, 1), ""))))
                .Cells(47, 103) = IIf(Len(dt1(0).Item("保険分請求額").ToString) = 6, Mid(dt1(0).Item("保険分請求額").ToString, 5, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 5, Mid(dt1(0).Item("保険分請求額").ToString, 4, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 4, Mid(dt1(0).Item("保険分請求額").ToString, 3, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 3, Mid(dt1(0).Item("保険分請求額").ToString, 2, 1), IIf(Len(dt1(0).Item("保険分請求額").ToString) = 2, Left(dt1(0).Item("保険分請求額").ToString, 1), "")))))
                .Cells(47, 106) = IIf(dt1(0).Item("保険分請求額").ToString = 0, "", Right(dt1(0).Item("保険分請求額").ToString, 1))
            End If
            ' The claim row is cleared when its value begins with "0", after the fill has run.
            If Left(dt1(0).Item("保険分請求額").ToString, 1) = 0 Then
                .Cells(47, 91) = ""
                .Cells(47, 94) = ""
                .Cells(47, 97) = ""
                .Cells(47, 100) = ""
                .Cells(47, 103) = ""
                .Cells(47, 106) = ""
            End If
            ' 軽減率 is stored as a fraction. It is shown as a percentage by multiplying by 100, and
            ' the string-times-number product is numeric because Option Strict is off.
            If IsDBNull(dt1(0).Item("軽減率").ToString) = False Then

                ' Column 23 receives "1" only when the rate equals exactly 1.
                .Cells(50, 23) = IIf(dt1(0).Item("軽減率").ToString = 1, "1", "")
                ' The scaled rate is printed digit by digit to one decimal place: tens, ones and
                ' tenths. For example, 0.25 × 100 = 25.0 gives "2", "5" and "0". A rate of 0
                ' leaves the three boxes blank.
                .Cells(50, 27) = IIf(dt1(0).Item("軽減率").ToString = 0, "", Mid(Format((dt1(0).Item("軽減率").ToString * 100), "000.0"), 2, 1))
                ' The same formatted string feeds all three boxes. Mid at position 2 is the tens
                ' digit, position 3 the ones digit, and Right the tenths digit after the point. A
                ' rate of 0.1 becomes 10.0, formatted "010.0", which gives "1", "0", "0".
                .Cells(50, 31) = IIf(dt1(0).Item("軽減率").ToString = 0, "", Mid(Format((dt1(0).Item("軽減率").ToString * 100), "000.0"), 3, 1))
                ' For a rate of exactly 1 the product is 100, formatted "100.0". These three boxes
                ' get "0", "0", "0", and the "1" in column 23 supplies the hundreds digit, so the
                ' form reads 100.0.
                .Cells(50, 35) = IIf(dt1(0).Item("軽減率").ToString = 0, "", Right(Format((dt1(0).Item("軽減率").ToString * 100), "000.0"), 1))
            End If

        End With

        ' With alerts off, SaveAs replaces an existing file of the same name in Documents without
        ' asking.
        xlApp.DisplayAlerts = False

        ''  ブックを保存してExcelを閉じる
        ''  上書き保存メッセージが表示されない場合
        If CDbl(xlApp.Version) >= 12 Then
            ' savename is built from the same parts as strBook, so it is the same path. SaveAs
            ' therefore writes the filled certificate back over the workbook that was opened at
            ' the start.
            Dim savename As String
            ' Uses the same name pattern as the template path, but inside the user's Documents
            ' folder. Saving the same user and month twice therefore replaces the earlier copy.
            savename = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書17(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' xlApp is a new Excel instance that has opened only this one book, so ActiveWorkbook
            ' is the certificate just filled.
            xlApp.ActiveWorkbook.SaveAs(savename)

            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            ' After SaveAs the workbook's path is the Documents file. Close(True) writes there
            ' again.
            xlApp.ActiveWorkbook.Close(True)
        End If

        ' Alerts are turned back on here; they are switched off again below only while Excel is quit.
        xlApp.DisplayAlerts = True

        Finally
            ' Finally runs on success and on every exception after Try. The connection is disposed
            ' first. Each COM reference then goes to MRComObject from the sheet outward to the
            ' Workbooks collection, the reverse of the order they were obtained, and only then is
            ' Excel quit.
            If cnn1 IsNot Nothing Then cnn1.Dispose()
            ' If an exception happened before one of these variables was assigned, MRComObject
            ' receives Nothing for it.
            MRComObject(xlWs)
            MRComObject(xlSheets)
            MRComObject(xlBook)
            MRComObject(xlBooks)
            ' Alerts are switched off before Quit so Excel does not ask about an unsaved workbook.
            ' This matters when the version test skipped the save or an exception stopped the
            ' method before it. In both cases the unsaved changes are discarded.
            xlApp.DisplayAlerts = False
            xlApp.Quit()
            ' The Application reference is handed to MRComObject last, after Quit, since all the
            ' other references came from it.
            MRComObject(xlApp)
        End Try

    End Sub

End Module
