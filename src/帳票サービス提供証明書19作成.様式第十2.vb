' Fills a service provision certificate workbook from one row of the 様式第十 table and saves it back
' to the Documents folder. It starts its own hidden Excel, opens the workbook named after the
' recipient and month shown on 提供サービス_実績フォロー, and reads the matching row from a Jet database by
' month and 整理番号. Rows 35 to 40 of the first sheet take whole values: identifiers, contents,
' units, counts, remarks and totals, with the public-funding counts and units written only when
' 利用者登録 shows a first public payer number. Rows 50 to 54 take service contents, and spread codes,
' prices, day counts and amounts one character per cell, right-aligned. The form controls must
' hold the name and month before the call, since they both name the workbook and filter the query;
' once Excel has started, the Finally block quits it on every path.
Partial Module 帳票サービス提供証明書19作成

    ''' <summary>
    ''' Fills the service provision certificate for the recipient and month chosen on 提供サービス_実績フォロー,
    ''' using the 様式第十 row that matches that month and 整理番号, then saves a copy to the Documents
    ''' folder.
    ''' </summary>
    Public Sub 様式第十2()
        ' Connection to the Access database at a fixed path; it is opened before the query and
        ' closed after the workbook has been saved.
        Dim objCon As OleDb.OleDbConnection
        ' Adapter whose select command carries the month as its one positional parameter; Fill
        ' copies the matching rows into objDT.
        Dim objDA As OleDb.OleDbDataAdapter
        ' Filled once by the adapter and only read after that; every cell write takes its values
        ' from the first row.
        Dim objDT As DataTable
        ' The separate Excel instance from CreateObject; it stays hidden and is quit in the
        ' Finally block, whatever happens between.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application               'Excel
        ' The workbook opened from strBook. This instance opens no other workbook, so the later
        ' save and close through ActiveWorkbook act on this one.
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook               'Workbook
        ' Workbooks collection of the new instance, used only to open strBook.
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        ' Full path of the workbook. The same expression is built again for SaveAs, so a change to
        ' the file name has to be made in both places.
        Dim strBook As String             '開くファイル
        ' Target of every cell write in the With block. Cells take a 1-based (row, column) pair,
        ' so Cells(35, 20) is row 35, column T.
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet            'ワークシート
        ' Worksheets collection of the opened workbook, used only to reach its first sheet.
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets

        '-----------------------------------------------------------------------
        '   Excelのインスタンスを複数生成する
        '-----------------------------------------------------------------------
        '   Excelのインスタンスを複数生成するためには｢CreateObject｣を使って
        '   生成する必要があります。
        '   インスタンスを複数生成すると複数のExcelのプロセスが起動します。
        '-----------------------------------------------------------------------
        Dim xlGuid As System.Guid = New Guid("00024500-0000-0000-C000-000000000046")
        ' Each call starts its own Excel process through COM activation, apart from any Excel the
        ' user already has open.
        xlApp = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        ' Everything from here runs under Try so that Finally quits the Excel process even when
        ' the open, the query or a cell write throws. With no Catch, the exception still reaches
        ' the caller after Excel is quit.
        Try

        xlBooks = xlApp.Workbooks()
        ' The workbook must already exist at this path in Documents, named after the recipient and
        ' month; the filled result is saved back to it.
        strBook = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"  '開くファイル名の変数設定

        ' If no file exists at strBook, Open throws, nothing below runs, and control goes straight
        ' to Finally.
        With xlBooks
            ' The third argument is ReadOnly, so the template opens writable.
            xlBook = .Open(strBook, , False)
        End With
        ' Worksheetsを取得
        xlSheets = xlBook.Worksheets
        ' Only the first worksheet is filled.
        xlSheet = xlSheets.Item(1)

        ' An Excel started through automation is not shown by default; setting Visible to False
        ' keeps it hidden while the sheet is being filled.
        xlApp.Visible = False
        xlApp.Visible = False

        ' The Jet 4.0 provider loads only in a 32-bit process, so the program has to run as x86.
        objCon = New OleDb.OleDbConnection( _
     "Provider=Microsoft.Jet.OLEDB.4.0;" & _
     "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Open throws when the Jet provider is not installed or the database file is not at that
        ' path; Finally then quits Excel.
        objCon.Open()

        '提供証明書のテーブルから表示する（１）
        objDA = New OleDb.OleDbDataAdapter( _
                  "SELECT * FROM 様式第十" & " WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), objCon)
        ' OLE DB parameters bind by position, so this value fills the single ? for 実施年月 whatever
        ' name it is given.
        objDA.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' The 整理番号 condition is written into the SQL text as Val of the box: "0123" becomes 123,
        ' and text without a leading number becomes 0, so the query then looks for 整理番号 0.
        objDT = New DataTable
        ' The connection is already open, so Fill leaves it open afterwards. If several rows share
        ' the month and 整理番号, all are loaded, but only the first is used.
        objDA.Fill(objDT)

        ' The upper table uses rows 35 to 39 for items 1 to 5, so item n lands on row 34 + n, and
        ' row 40 holds its totals. The lower table uses rows 50 to 54.
        With xlSheet
            ' Every read below uses the first row of the result; when no row matches, the first
            ' read throws and no cell is filled. Values are written as text, and a null column
            ' turns into an empty string, so its cell is cleared.
            .Cells(33, 20) = IIf(IsDBNull(objDT(0).Item("傷病名").ToString), "", objDT(0).Item("傷病名").ToString)
            ' Identifiers go down column 6 by index: 識別番号3 is written to row 37.
            .Cells(35, 6) = IIf(IsDBNull(objDT(0).Item("識別番号1").ToString), "", objDT(0).Item("識別番号1").ToString)
            .Cells(36, 6) = IIf(IsDBNull(objDT(0).Item("識別番号2").ToString), "", objDT(0).Item("識別番号2").ToString)
            .Cells(37, 6) = IIf(IsDBNull(objDT(0).Item("識別番号3").ToString), "", objDT(0).Item("識別番号3").ToString)
            .Cells(38, 6) = IIf(IsDBNull(objDT(0).Item("識別番号4").ToString), "", objDT(0).Item("識別番号4").ToString)
            .Cells(39, 6) = IIf(IsDBNull(objDT(0).Item("識別番号5").ToString), "", objDT(0).Item("識別番号5").ToString)
            '20141009
            .Cells(35, 20) = IIf(IsDBNull(objDT(0).Item("内容1").ToString), "", objDT(0).Item("内容1").ToString)
            ' 内容2 to 内容5 continue down column 20 on rows 36 to 39, on the same row as the
            ' identifier of the same index.
            .Cells(36, 20) = IIf(IsDBNull(objDT(0).Item("内容2").ToString), "", objDT(0).Item("内容2").ToString)
            .Cells(37, 20) = IIf(IsDBNull(objDT(0).Item("内容3").ToString), "", objDT(0).Item("内容3").ToString)
            .Cells(38, 20) = IIf(IsDBNull(objDT(0).Item("内容4").ToString), "", objDT(0).Item("内容4").ToString)
            .Cells(39, 20) = IIf(IsDBNull(objDT(0).Item("内容5").ToString), "", objDT(0).Item("内容5").ToString)
            ' Units for items 1 to 5 go to column 48, rows 35 to 39, as the column's text.
            .Cells(35, 48) = IIf(IsDBNull(objDT(0).Item("単位数1").ToString), "", objDT(0).Item("単位数1").ToString)
            .Cells(36, 48) = IIf(IsDBNull(objDT(0).Item("単位数2").ToString), "", objDT(0).Item("単位数2").ToString)
            .Cells(37, 48) = IIf(IsDBNull(objDT(0).Item("単位数3").ToString), "", objDT(0).Item("単位数3").ToString)
            .Cells(38, 48) = IIf(IsDBNull(objDT(0).Item("単位数4").ToString), "", objDT(0).Item("単位数4").ToString)
            .Cells(39, 48) = IIf(IsDBNull(objDT(0).Item("単位数5").ToString), "", objDT(0).Item("単位数5").ToString)
            If IsDBNull(objDT(0).Item("単位数1").ToString) Then
                .Cells(35, 48) = ""
            End If
            If IsDBNull(objDT(0).Item("単位数2").ToString) Then
                .Cells(36, 48) = ""
            End If
            If IsDBNull(objDT(0).Item("単位数3").ToString) Then
                .Cells(37, 48) = ""
            End If
            If IsDBNull(objDT(0).Item("単位数4").ToString) Then
                .Cells(38, 48) = ""
            End If
            If IsDBNull(objDT(0).Item("単位数5").ToString) Then
                .Cells(39, 48) = ""
            End If

            ' Counts for items 1 to 5 go to column 56, rows 35 to 39. Unlike the insurance units
            ' further on, a count of 0 is written as 0.
            .Cells(35, 56) = IIf(IsDBNull(objDT(0).Item("回数1").ToString), "", objDT(0).Item("回数1").ToString)
            .Cells(36, 56) = IIf(IsDBNull(objDT(0).Item("回数2").ToString), "", objDT(0).Item("回数2").ToString)
            .Cells(37, 56) = IIf(IsDBNull(objDT(0).Item("回数3").ToString), "", objDT(0).Item("回数3").ToString)
            .Cells(38, 56) = IIf(IsDBNull(objDT(0).Item("回数4").ToString), "", objDT(0).Item("回数4").ToString)
            .Cells(39, 56) = IIf(IsDBNull(objDT(0).Item("回数5").ToString), "", objDT(0).Item("回数5").ToString)
            If IsDBNull(objDT(0).Item("回数1").ToString.ToString) Then
                .Cells(35, 56) = ""
            End If
            If IsDBNull(objDT(0).Item("回数2").ToString.ToString) Then
                .Cells(36, 56) = ""
            End If
            If IsDBNull(objDT(0).Item("回数3").ToString.ToString) Then
                .Cells(37, 56) = ""
            End If
            If IsDBNull(objDT(0).Item("回数4").ToString.ToString) Then
                .Cells(38, 56) = ""
            End If
            If IsDBNull(objDT(0).Item("回数5").ToString.ToString) Then
                .Cells(39, 56) = ""
            End If

            ' Val reads the leading number of the text, so zero, empty and non-numeric values all
            ' leave the insurance units cell blank.
            .Cells(35, 62) = IIf(Val(objDT(0).Item("保険分単位数1").ToString.ToString) = 0, "", objDT(0).Item("保険分単位数1").ToString)
            ' Items 2 to 5 follow on rows 36 to 39 under the same Val rule: 保険分単位数3 of "0" or
            ' "abc" leaves (37, 62) blank, while "120" is written as 120.
            .Cells(36, 62) = IIf(Val(objDT(0).Item("保険分単位数2").ToString.ToString) = 0, "", objDT(0).Item("保険分単位数2").ToString)
            .Cells(37, 62) = IIf(Val(objDT(0).Item("保険分単位数3").ToString.ToString) = 0, "", objDT(0).Item("保険分単位数3").ToString)
            .Cells(38, 62) = IIf(Val(objDT(0).Item("保険分単位数4").ToString.ToString) = 0, "", objDT(0).Item("保険分単位数4").ToString)
            .Cells(39, 62) = IIf(Val(objDT(0).Item("保険分単位数5").ToString.ToString) = 0, "", objDT(0).Item("保険分単位数5").ToString)
            ' The zero test from the IIf above is applied again. It uses the same Val of the same
            ' column, so it blanks exactly the cells that the IIf already left blank.
            If Val(objDT(0).Item("保険分単位数1").ToString.ToString) = 0 Then
                .Cells(35, 62) = ""
            End If
            If Val(objDT(0).Item("保険分単位数2").ToString.ToString) = 0 Then
                .Cells(36, 62) = ""
            End If
            If Val(objDT(0).Item("保険分単位数3").ToString.ToString) = 0 Then
                .Cells(37, 62) = ""
            End If
            If Val(objDT(0).Item("保険分単位数4").ToString.ToString) = 0 Then
                .Cells(38, 62) = ""
            End If
            If Val(objDT(0).Item("保険分単位数5").ToString.ToString) = 0 Then
                .Cells(39, 62) = ""
            End If

            '公費記載

            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                ' Counts for the public-funding payer go to column 80; those that read as 0 are
                ' cleared just below, so they print blank rather than 0.
                .Cells(35, 80) = IIf(IsDBNull(objDT(0).Item("公費回数11").ToString), "", objDT(0).Item("公費回数11").ToString)
                ' This block reads 利用者登録's first public payer number box, not the query row. When
                ' that box is empty, columns 80 and 86 of rows 35 to 39 keep whatever the template
                ' holds.
                .Cells(36, 80) = IIf(IsDBNull(objDT(0).Item("公費回数12").ToString), "", objDT(0).Item("公費回数12").ToString)
                .Cells(37, 80) = IIf(IsDBNull(objDT(0).Item("公費回数13").ToString), "", objDT(0).Item("公費回数13").ToString)
                .Cells(38, 80) = IIf(IsDBNull(objDT(0).Item("公費回数14").ToString), "", objDT(0).Item("公費回数14").ToString)
                .Cells(39, 80) = IIf(IsDBNull(objDT(0).Item("公費回数15").ToString), "", objDT(0).Item("公費回数15").ToString)
                ' Trace: 公費回数11 of "3" stays 3 in (35, 80), while "0" is first written as 0 and
                ' then replaced by a blank here.
                If Val(objDT(0).Item("公費回数11").ToString.ToString) = 0 Then
                    .Cells(35, 80) = ""
                End If
                If Val(objDT(0).Item("公費回数12").ToString.ToString) = 0 Then
                    .Cells(36, 80) = ""
                End If
                If Val(objDT(0).Item("公費回数13").ToString.ToString) = 0 Then
                    .Cells(37, 80) = ""
                End If
                If Val(objDT(0).Item("公費回数14").ToString.ToString) = 0 Then
                    .Cells(38, 80) = ""
                End If
                If Val(objDT(0).Item("公費回数15").ToString.ToString) = 0 Then
                    .Cells(39, 80) = ""
                End If

                提供サービス_実績フォロー.ToolStripProgressBar1.Value = 50
                ' Public-funding units for items 1 to 5 go to column 86, rows 35 to 39, under the
                ' same payer-number condition as the counts in column 80.
                .Cells(35, 86) = IIf(IsDBNull(objDT(0).Item("公費分単位数11").ToString), "", objDT(0).Item("公費分単位数11").ToString)
                .Cells(36, 86) = IIf(IsDBNull(objDT(0).Item("公費分単位数12").ToString), "", objDT(0).Item("公費分単位数12").ToString)
                .Cells(37, 86) = IIf(IsDBNull(objDT(0).Item("公費分単位数13").ToString), "", objDT(0).Item("公費分単位数13").ToString)
                .Cells(38, 86) = IIf(IsDBNull(objDT(0).Item("公費分単位数14").ToString), "", objDT(0).Item("公費分単位数14").ToString)
                .Cells(39, 86) = IIf(IsDBNull(objDT(0).Item("公費分単位数15").ToString), "", objDT(0).Item("公費分単位数15").ToString)
                ' Same clearing for public-funding units that read as 0, so a zero never prints in
                ' column 86.
                If Val(objDT(0).Item("公費分単位数11").ToString.ToString) = 0 Then
                    .Cells(35, 86) = ""
                End If
                If Val(objDT(0).Item("公費分単位数12").ToString.ToString) = 0 Then
                    .Cells(36, 86) = ""
                End If
                If Val(objDT(0).Item("公費分単位数13").ToString.ToString) = 0 Then
                    .Cells(37, 86) = ""
                End If
                If Val(objDT(0).Item("公費分単位数14").ToString.ToString) = 0 Then
                    .Cells(38, 86) = ""
                End If
                If Val(objDT(0).Item("公費分単位数15").ToString.ToString) = 0 Then
                    .Cells(39, 86) = ""
                End If

            End If

            ' Remarks are written whether or not public funding applies.
            .Cells(35, 102) = IIf(IsDBNull(objDT(0).Item("摘要1").ToString), "", objDT(0).Item("摘要1").ToString)
            ' 摘要2 to 摘要5 fill rows 36 to 39 of column 102. Each cell takes the column's text, or a
            ' blank for a null value.
            .Cells(36, 102) = IIf(IsDBNull(objDT(0).Item("摘要2").ToString), "", objDT(0).Item("摘要2").ToString)
            .Cells(37, 102) = IIf(IsDBNull(objDT(0).Item("摘要3").ToString), "", objDT(0).Item("摘要3").ToString)
            .Cells(38, 102) = IIf(IsDBNull(objDT(0).Item("摘要4").ToString), "", objDT(0).Item("摘要4").ToString)
            .Cells(39, 102) = IIf(IsDBNull(objDT(0).Item("摘要5").ToString), "", objDT(0).Item("摘要5").ToString)
            ' The insurance unit total goes to row 40 only when the specific-treatment unit total
            ' reads as 0; otherwise the cell keeps what the template holds. Within that case, a
            ' total equal to 0 prints blank.
            If Val(objDT(0).Item("保険分特定治療単位数合計").ToString.ToString) = 0 Then
                ' Comparing the text with 0 converts it to a number, so in this branch the column
                ' has to hold numeric text. A total of "0" prints blank and "350" prints 350.
                .Cells(40, 62) = IIf(objDT(0).Item("保険分単位数合計").ToString = 0, "", objDT(0).Item("保険分単位数合計").ToString)
            End If

            If Not IsDBNull(objDT(0).Item("公費分単位数合計").ToString) Then
                .Cells(40, 86) = IIf(objDT(0).Item("保険分単位数合計").ToString = 0, "", objDT(0).Item("保険分単位数合計").ToString)
            End If


            ' The lower table places contents for items 1 to 4 only, in column 6 of rows 51 to 54.
            If Not IsDBNull(objDT(0).Item("サービス内容1").ToString) Then
                ' Text of at least five characters ending in 食費 prints as 食費, and any text ending
                ' in 室 prints as 居住費; everything else is copied unchanged. Content n lands on row
                ' 50 + n, one row below row 49 + n, which holds the code, costs and amounts of the
                ' same index.
                .Cells(51, 6) = IIf(Len(objDT(0).Item("サービス内容1").ToString) >= 5 And objDT(0).Item("サービス内容1").ToString Like "*食費", "食費", IIf(objDT(0).Item("サービス内容1").ToString Like "*室", "居住費", objDT(0).Item("サービス内容1").ToString))
            End If

            ' Trace of the content mapping: a four-character text ending in 食費 fails the length
            ' test and, since it does not end in 室, is copied as it stands.
            If Not IsDBNull(objDT(0).Item("サービス内容2").ToString) Then
                ' Each content is re-read through ToString for every test. Because IIf evaluates
                ' all its arguments, both Like tests run for every value.
                .Cells(52, 6) = IIf(Len(objDT(0).Item("サービス内容2").ToString) >= 5 And objDT(0).Item("サービス内容2").ToString Like "*食費", "食費", IIf(objDT(0).Item("サービス内容2").ToString Like "*室", "居住費", objDT(0).Item("サービス内容2").ToString))
            End If
            If Not IsDBNull(objDT(0).Item("サービス内容3").ToString) Then
                ' Content 3 goes to row 53, one row below service code 3 on row 52.
                .Cells(53, 6) = IIf(Len(objDT(0).Item("サービス内容3").ToString) >= 5 And objDT(0).Item("サービス内容3").ToString Like "*食費", "食費", IIf(objDT(0).Item("サービス内容3").ToString Like "*室", "居住費", objDT(0).Item("サービス内容3").ToString))
            End If
            If Not IsDBNull(objDT(0).Item("サービス内容4").ToString) Then
                ' Content 4 goes to row 54, the last row of the lower table.
                .Cells(54, 6) = IIf(Len(objDT(0).Item("サービス内容4").ToString) >= 5 And objDT(0).Item("サービス内容4").ToString Like "*食費", "食費", IIf(objDT(0).Item("サービス内容4").ToString Like "*室", "居住費", objDT(0).Item("サービス内容4").ToString))
            End If

            ' Service code n is spread over columns 22, 25, 28, 31, 34 and 37 of row 49 + n. Cells
            ' one to five take characters one to five by position, and the sixth takes the last
            ' character, so "123456" gives 1, 2, 3, 4, 5, 6.
            If Not IsDBNull(objDT(0).Item("サービスコード1").ToString) Then
                '2019/03/14 サービスコード修正    -----------------------------------------------------------START

                .Cells(50, 22) = Left(objDT(0).Item("サービスコード1").ToString, 1)
                ' Mid returns an empty string when its start lies past the end of the text, so a
                ' code shorter than five characters leaves the later positional cells blank.
                .Cells(50, 25) = Mid(objDT(0).Item("サービスコード1").ToString, 2, 1)
                .Cells(50, 28) = Mid(objDT(0).Item("サービスコード1").ToString, 3, 1)
                .Cells(50, 31) = Mid(objDT(0).Item("サービスコード1").ToString, 4, 1)
                .Cells(50, 34) = Mid(objDT(0).Item("サービスコード1").ToString, 5, 1)
                .Cells(50, 37) = Right(objDT(0).Item("サービスコード1").ToString, 1)


                '2019/03/14 サービスコード修正    -----------------------------------------------------------END

            End If

            ' Service code 2 uses the same six columns on row 51.
            If Not IsDBNull(objDT(0).Item("サービスコード2").ToString) Then
                '2019/03/14 サービスコード修正    -----------------------------------------------------------START

                .Cells(51, 22) = Left(objDT(0).Item("サービスコード2").ToString, 1)
                .Cells(51, 25) = Mid(objDT(0).Item("サービスコード2").ToString, 2, 1)
                .Cells(51, 28) = Mid(objDT(0).Item("サービスコード2").ToString, 3, 1)
                .Cells(51, 31) = Mid(objDT(0).Item("サービスコード2").ToString, 4, 1)
                .Cells(51, 34) = Mid(objDT(0).Item("サービスコード2").ToString, 5, 1)
                .Cells(51, 37) = Right(objDT(0).Item("サービスコード2").ToString, 1)

                '2019/03/14 サービスコード修正    -----------------------------------------------------------END
            End If

            ' Service code 3 uses the same six columns on row 52.
            If Not IsDBNull(objDT(0).Item("サービスコード3").ToString) Then
                '2019/03/14 サービスコード修正    -----------------------------------------------------------START
                .Cells(52, 22) = Left(objDT(0).Item("サービスコード3").ToString, 1)
                .Cells(52, 25) = Mid(objDT(0).Item("サービスコード3").ToString, 2, 1)
                .Cells(52, 28) = Mid(objDT(0).Item("サービスコード3").ToString, 3, 1)
                .Cells(52, 31) = Mid(objDT(0).Item("サービスコード3").ToString, 4, 1)
                .Cells(52, 34) = Mid(objDT(0).Item("サービスコード3").ToString, 5, 1)
                .Cells(52, 37) = Right(objDT(0).Item("サービスコード3").ToString, 1)


                '2019/03/14 サービスコード修正    -----------------------------------------------------------END
            End If

            ' Service code 4 uses the same six columns on row 53.
            If Not IsDBNull(objDT(0).Item("サービスコード4").ToString) Then
                '2019/03/14 サービスコード修正    -----------------------------------------------------------START
                .Cells(53, 22) = Left(objDT(0).Item("サービスコード4").ToString, 1)
                .Cells(53, 25) = Mid(objDT(0).Item("サービスコード4").ToString, 2, 1)
                .Cells(53, 28) = Mid(objDT(0).Item("サービスコード4").ToString, 3, 1)
                .Cells(53, 31) = Mid(objDT(0).Item("サービスコード4").ToString, 4, 1)
                .Cells(53, 34) = Mid(objDT(0).Item("サービスコード4").ToString, 5, 1)
                .Cells(53, 37) = Right(objDT(0).Item("サービスコード4").ToString, 1)

                '2019/03/14 サービスコード修正    -----------------------------------------------------------END
            End If

            ''サービス単位の記載

            If Not IsDBNull(objDT(0).Item("費用単価1").ToString) Then
                ' Right-aligns the unit cost over four cells at columns 40, 43, 46 and 49: "825"
                ' gives blank, 8, 2, 5. Texts longer than four characters fill only the ones cell,
                ' and a value equal to 0 leaves the ones cell blank as well.
                .Cells(50, 40) = IIf(Len(objDT(0).Item("費用単価1").ToString) = 4, Left(objDT(0).Item("費用単価1").ToString, 1), "")
                .Cells(50, 43) = IIf(Len(objDT(0).Item("費用単価1").ToString) = 4, Mid(objDT(0).Item("費用単価1").ToString, 2, 1), IIf(Len(objDT(0).Item("費用単価1").ToString) = 3, Left(objDT(0).Item("費用単価1").ToString, 1), ""))
                .Cells(50, 46) = IIf(Len(objDT(0).Item("費用単価1").ToString) = 4, Mid(objDT(0).Item("費用単価1").ToString, 3, 1), IIf(Len(objDT(0).Item("費用単価1").ToString) = 3, Mid(objDT(0).Item("費用単価1").ToString, 2, 1), IIf(Len(objDT(0).Item("費用単価1").ToString) = 2, Left(objDT(0).Item("費用単価1").ToString, 1), "")))
                .Cells(50, 49) = IIf(objDT(0).Item("費用単価1").ToString = 0, "", Right(objDT(0).Item("費用単価1").ToString, 1))
            End If

            ' Rows 51 to 53 repeat the unit-cost layout for items 2 to 4. A two-character cost
            ' "45" gives blank, blank, 4, 5 across columns 40, 43, 46 and 49.
            If Not IsDBNull(objDT(0).Item("費用単価2").ToString) Then
                .Cells(51, 40) = IIf(Len(objDT(0).Item("費用単価2").ToString) = 4, Left(objDT(0).Item("費用単価2").ToString, 1), "")
                .Cells(51, 43) = IIf(Len(objDT(0).Item("費用単価2").ToString) = 4, Mid(objDT(0).Item("費用単価2").ToString, 2, 1), IIf(Len(objDT(0).Item("費用単価2").ToString) = 3, Left(objDT(0).Item("費用単価2").ToString, 1), ""))
                .Cells(51, 46) = IIf(Len(objDT(0).Item("費用単価2").ToString) = 4, Mid(objDT(0).Item("費用単価2").ToString, 3, 1), IIf(Len(objDT(0).Item("費用単価2").ToString) = 3, Mid(objDT(0).Item("費用単価2").ToString, 2, 1), IIf(Len(objDT(0).Item("費用単価2").ToString) = 2, Left(objDT(0).Item("費用単価2").ToString, 1), "")))
                ' The comparison with 0 converts the text to a number: "0" blanks the ones cell,
                ' while "10" keeps 0 as its ones digit, because the value as a whole is not zero.
                .Cells(51, 49) = IIf(objDT(0).Item("費用単価2").ToString = 0, "", Right(objDT(0).Item("費用単価2").ToString, 1))
            End If

            If Not IsDBNull(objDT(0).Item("費用単価3").ToString) Then
                .Cells(52, 40) = IIf(Len(objDT(0).Item("費用単価3").ToString) = 4, Left(objDT(0).Item("費用単価3").ToString, 1), "")
                .Cells(52, 43) = IIf(Len(objDT(0).Item("費用単価3").ToString) = 4, Mid(objDT(0).Item("費用単価3").ToString, 2, 1), IIf(Len(objDT(0).Item("費用単価3").ToString) = 3, Left(objDT(0).Item("費用単価3").ToString, 1), ""))
                .Cells(52, 46) = IIf(Len(objDT(0).Item("費用単価3").ToString) = 4, Mid(objDT(0).Item("費用単価3").ToString, 3, 1), IIf(Len(objDT(0).Item("費用単価3").ToString) = 3, Mid(objDT(0).Item("費用単価3").ToString, 2, 1), IIf(Len(objDT(0).Item("費用単価3").ToString) = 2, Left(objDT(0).Item("費用単価3").ToString, 1), "")))
                .Cells(52, 49) = IIf(objDT(0).Item("費用単価3").ToString = 0, "", Right(objDT(0).Item("費用単価3").ToString, 1))
            End If

            If Not IsDBNull(objDT(0).Item("費用単価4").ToString) Then
                .Cells(53, 40) = IIf(Len(objDT(0).Item("費用単価4").ToString) = 4, Left(objDT(0).Item("費用単価4").ToString, 1), "")
                .Cells(53, 43) = IIf(Len(objDT(0).Item("費用単価4").ToString) = 4, Mid(objDT(0).Item("費用単価4").ToString, 2, 1), IIf(Len(objDT(0).Item("費用単価4").ToString) = 3, Left(objDT(0).Item("費用単価4").ToString, 1), ""))
                .Cells(53, 46) = IIf(Len(objDT(0).Item("費用単価4").ToString) = 4, Mid(objDT(0).Item("費用単価4").ToString, 3, 1), IIf(Len(objDT(0).Item("費用単価4").ToString) = 3, Mid(objDT(0).Item("費用単価4").ToString, 2, 1), IIf(Len(objDT(0).Item("費用単価4").ToString) = 2, Left(objDT(0).Item("費用単価4").ToString, 1), "")))
                .Cells(53, 49) = IIf(objDT(0).Item("費用単価4").ToString = 0, "", Right(objDT(0).Item("費用単価4").ToString, 1))
            End If

            ' Same four-cell right alignment as the unit cost, over columns 52 to 61, for the
            ' burden limit.
            If Not IsDBNull(objDT(0).Item("負担限度額1").ToString) Then
                ' Trace for the burden limit: "1392" gives 1, 3, 9, 2 across columns 52, 55, 58
                ' and 61, and "80" gives blank, blank, 8, 0.
                .Cells(50, 52) = IIf(Len(objDT(0).Item("負担限度額1").ToString) = 4, Left(objDT(0).Item("負担限度額1").ToString, 1), "")
                .Cells(50, 55) = IIf(Len(objDT(0).Item("負担限度額1").ToString) = 4, Mid(objDT(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(objDT(0).Item("負担限度額1").ToString) = 3, Left(objDT(0).Item("負担限度額1").ToString, 1), ""))
                .Cells(50, 58) = IIf(Len(objDT(0).Item("負担限度額1").ToString) = 4, Mid(objDT(0).Item("負担限度額1").ToString, 3, 1), IIf(Len(objDT(0).Item("負担限度額1").ToString) = 3, Mid(objDT(0).Item("負担限度額1").ToString, 2, 1), IIf(Len(objDT(0).Item("負担限度額1").ToString) = 2, Left(objDT(0).Item("負担限度額1").ToString, 1), "")))
                .Cells(50, 61) = IIf(objDT(0).Item("負担限度額1").ToString = 0, "", Right(objDT(0).Item("負担限度額1").ToString, 1))
            End If

            ' Burden limit 2 uses the same four columns on row 51.
            If Not IsDBNull(objDT(0).Item("負担限度額2").ToString) Then
                .Cells(51, 52) = IIf(Len(objDT(0).Item("負担限度額2").ToString) = 4, Left(objDT(0).Item("負担限度額2").ToString, 1), "")
                .Cells(51, 55) = IIf(Len(objDT(0).Item("負担限度額2").ToString) = 4, Mid(objDT(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(objDT(0).Item("負担限度額2").ToString) = 3, Left(objDT(0).Item("負担限度額2").ToString, 1), ""))
                .Cells(51, 58) = IIf(Len(objDT(0).Item("負担限度額2").ToString) = 4, Mid(objDT(0).Item("負担限度額2").ToString, 3, 1), IIf(Len(objDT(0).Item("負担限度額2").ToString) = 3, Mid(objDT(0).Item("負担限度額2").ToString, 2, 1), IIf(Len(objDT(0).Item("負担限度額2").ToString) = 2, Left(objDT(0).Item("負担限度額2").ToString, 1), "")))
                .Cells(51, 61) = IIf(objDT(0).Item("負担限度額2").ToString = 0, "", Right(objDT(0).Item("負担限度額2").ToString, 1))
            End If

            ' Burden limit 3 uses the same four columns on row 52.
            If Not IsDBNull(objDT(0).Item("負担限度額3").ToString) Then
                .Cells(52, 52) = IIf(Len(objDT(0).Item("負担限度額3").ToString) = 4, Left(objDT(0).Item("負担限度額3").ToString, 1), "")
                .Cells(52, 55) = IIf(Len(objDT(0).Item("負担限度額3").ToString) = 4, Mid(objDT(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(objDT(0).Item("負担限度額3").ToString) = 3, Left(objDT(0).Item("負担限度額3").ToString, 1), ""))
                .Cells(52, 58) = IIf(Len(objDT(0).Item("負担限度額3").ToString) = 4, Mid(objDT(0).Item("負担限度額3").ToString, 3, 1), IIf(Len(objDT(0).Item("負担限度額3").ToString) = 3, Mid(objDT(0).Item("負担限度額3").ToString, 2, 1), IIf(Len(objDT(0).Item("負担限度額3").ToString) = 2, Left(objDT(0).Item("負担限度額3").ToString, 1), "")))
                .Cells(52, 61) = IIf(objDT(0).Item("負担限度額3").ToString = 0, "", Right(objDT(0).Item("負担限度額3").ToString, 1))
            End If

            ' Burden limit 4 uses the same four columns on row 53.
            If Not IsDBNull(objDT(0).Item("負担限度額4").ToString) Then
                .Cells(53, 52) = IIf(Len(objDT(0).Item("負担限度額4").ToString) = 4, Left(objDT(0).Item("負担限度額4").ToString, 1), "")
                .Cells(53, 55) = IIf(Len(objDT(0).Item("負担限度額4").ToString) = 4, Mid(objDT(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(objDT(0).Item("負担限度額4").ToString) = 3, Left(objDT(0).Item("負担限度額4").ToString, 1), ""))
                .Cells(53, 58) = IIf(Len(objDT(0).Item("負担限度額4").ToString) = 4, Mid(objDT(0).Item("負担限度額4").ToString, 3, 1), IIf(Len(objDT(0).Item("負担限度額4").ToString) = 3, Mid(objDT(0).Item("負担限度額4").ToString, 2, 1), IIf(Len(objDT(0).Item("負担限度額4").ToString) = 2, Left(objDT(0).Item("負担限度額4").ToString, 1), "")))
                .Cells(53, 61) = IIf(objDT(0).Item("負担限度額4").ToString = 0, "", Right(objDT(0).Item("負担限度額4").ToString, 1))
            End If

            ' Day counts use columns 64 and 67. Only lengths 1 and 2 are laid out digit by digit;
            ' a three-character value shows just its last character in column 67.
            If Not IsDBNull(objDT(0).Item("日数1").ToString) Then
                ' Two cells for the day count: "31" gives 3, 1, "5" gives blank, 5, and 0 leaves
                ' both blank.
                .Cells(50, 64) = IIf(Len(objDT(0).Item("日数1").ToString) = 2, Left(objDT(0).Item("日数1").ToString, 1), "")
                ' The tens cell is filled for any two-character text, so "07" gives 0, 7 rather
                ' than a blank tens cell.
                .Cells(50, 67) = IIf(objDT(0).Item("日数1").ToString = 0, "", Right(objDT(0).Item("日数1").ToString, 1))
            End If

            ' Day count 2 uses columns 64 and 67 of row 51.
            If Not IsDBNull(objDT(0).Item("日数2").ToString) Then
                .Cells(51, 64) = IIf(Len(objDT(0).Item("日数2").ToString) = 2, Left(objDT(0).Item("日数2").ToString, 1), "")
                .Cells(51, 67) = IIf(objDT(0).Item("日数2").ToString = 0, "", Right(objDT(0).Item("日数2").ToString, 1))
            End If

            ' Day count 3 uses columns 64 and 67 of row 52.
            If Not IsDBNull(objDT(0).Item("日数3").ToString) Then
                .Cells(52, 64) = IIf(Len(objDT(0).Item("日数3").ToString) = 2, Left(objDT(0).Item("日数3").ToString, 1), "")
                .Cells(52, 67) = IIf(objDT(0).Item("日数3").ToString = 0, "", Right(objDT(0).Item("日数3").ToString, 1))
            End If

            ' Day count 4 uses columns 64 and 67 of row 53.
            If Not IsDBNull(objDT(0).Item("日数4").ToString) Then
                .Cells(53, 64) = IIf(Len(objDT(0).Item("日数4").ToString) = 2, Left(objDT(0).Item("日数4").ToString, 1), "")
                .Cells(53, 67) = IIf(objDT(0).Item("日数4").ToString = 0, "", Right(objDT(0).Item("日数4").ToString, 1))
            End If

            ' Cost amount n uses row 49 + n. The first-character test below decides between
            ' clearing the row and spreading the digits.
            If Not IsDBNull(objDT(0).Item("費用額1").ToString) Then
                ' A leading character that Val reads as 0 clears all six cells of this row, so
                ' zero, an empty value, or one starting with a sign or any other non-digit leaves
                ' the cost amount blank. Otherwise the text is right-aligned over columns 70 to
                ' 85, one character per cell, three columns apart: "12345" gives blank, 1, 2, 3,
                ' 4, 5. Only lengths 1 to 6 line up digit by digit; a longer text shows just its
                ' last character in the ones cell.
                If Val(Left(objDT(0).Item("費用額1").ToString, 1)) = 0 Then
                    ' Writing empty strings to all six cells clears whatever digits the template
                    ' held in this part of row 50.
                    .Cells(50, 70) = ""
                    .Cells(50, 73) = ""
                    .Cells(50, 76) = ""
                    .Cells(50, 79) = ""
                    .Cells(50, 82) = ""
                    .Cells(50, 85) = ""
                Else
                    ' Each cell picks its character from the text's length: the cell k places from
                    ' the right (k = 1 for column 85) shows character L − k + 1 of a text of
                    ' length L, and stays blank when k > L.
                    .Cells(50, 70) = IIf(Len(objDT(0).Item("費用額1").ToString) = 6, Left(objDT(0).Item("費用額1").ToString, 1), "")
                    .Cells(50, 73) = IIf(Len(objDT(0).Item("費用額1").ToString) = 6, Mid(objDT(0).Item("費用額1").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 5, Left(objDT(0).Item("費用額1").ToString, 1), ""))
                    .Cells(50, 76) = IIf(Len(objDT(0).Item("費用額1").ToString) = 6, Mid(objDT(0).Item("費用額1").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 5, Mid(objDT(0).Item("費用額1").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 4, Left(objDT(0).Item("費用額1").ToString, 1), "")))
                    .Cells(50, 79) = IIf(Len(objDT(0).Item("費用額1").ToString) = 6, Mid(objDT(0).Item("費用額1").ToString, 4, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 5, Mid(objDT(0).Item("費用額1").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 4, Mid(objDT(0).Item("費用額1").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 3, Left(objDT(0).Item("費用額1").ToString, 1), ""))))
                    .Cells(50, 82) = IIf(Len(objDT(0).Item("費用額1").ToString) = 6, Mid(objDT(0).Item("費用額1").ToString, 5, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 5, Mid(objDT(0).Item("費用額1").ToString, 4, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 4, Mid(objDT(0).Item("費用額1").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 3, Mid(objDT(0).Item("費用額1").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額1").ToString) = 2, Left(objDT(0).Item("費用額1").ToString, 1), "")))))
                    .Cells(50, 85) = IIf(objDT(0).Item("費用額1").ToString = 0, "", Right(objDT(0).Item("費用額1").ToString, 1))
                End If
            End If


            ' Rows 51 to 53 repeat the cost-amount layout for items 2 to 4.
            If Not IsDBNull(objDT(0).Item("費用額2").ToString) Then
                ' Trace: 費用額2 of "0" clears row 51's six cells, while "900" fills them as blank,
                ' blank, blank, 9, 0, 0.
                If Val(Left(objDT(0).Item("費用額2").ToString, 1)) = 0 Then
                    .Cells(51, 70) = ""
                    .Cells(51, 73) = ""
                    .Cells(51, 76) = ""
                    .Cells(51, 79) = ""
                    .Cells(51, 82) = ""
                    .Cells(51, 85) = ""
                Else
                    .Cells(51, 70) = IIf(Len(objDT(0).Item("費用額2").ToString) = 6, Left(objDT(0).Item("費用額2").ToString, 1), "")
                    .Cells(51, 73) = IIf(Len(objDT(0).Item("費用額2").ToString) = 6, Mid(objDT(0).Item("費用額2").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 5, Left(objDT(0).Item("費用額2").ToString, 1), ""))
                    .Cells(51, 76) = IIf(Len(objDT(0).Item("費用額2").ToString) = 6, Mid(objDT(0).Item("費用額2").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 5, Mid(objDT(0).Item("費用額2").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 4, Left(objDT(0).Item("費用額2").ToString, 1), "")))
                    .Cells(51, 79) = IIf(Len(objDT(0).Item("費用額2").ToString) = 6, Mid(objDT(0).Item("費用額2").ToString, 4, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 5, Mid(objDT(0).Item("費用額2").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 4, Mid(objDT(0).Item("費用額2").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 3, Left(objDT(0).Item("費用額2").ToString, 1), ""))))
                    .Cells(51, 82) = IIf(Len(objDT(0).Item("費用額2").ToString) = 6, Mid(objDT(0).Item("費用額2").ToString, 5, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 5, Mid(objDT(0).Item("費用額2").ToString, 4, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 4, Mid(objDT(0).Item("費用額2").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 3, Mid(objDT(0).Item("費用額2").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額2").ToString) = 2, Left(objDT(0).Item("費用額2").ToString, 1), "")))))
                    .Cells(51, 85) = IIf(objDT(0).Item("費用額2").ToString = 0, "", Right(objDT(0).Item("費用額2").ToString, 1))
                End If
            End If


            ' Cost amount 3 uses columns 70 to 85 of row 52.
            If Not IsDBNull(objDT(0).Item("費用額3").ToString) Then
                If Val(Left(objDT(0).Item("費用額3").ToString, 1)) = 0 Then
                    .Cells(52, 70) = ""
                    .Cells(52, 73) = ""
                    .Cells(52, 76) = ""
                    .Cells(52, 79) = ""
                    .Cells(52, 82) = ""
                    .Cells(52, 85) = ""
                Else
                    .Cells(52, 70) = IIf(Len(objDT(0).Item("費用額3").ToString) = 6, Left(objDT(0).Item("費用額3").ToString, 1), "")
                    .Cells(52, 73) = IIf(Len(objDT(0).Item("費用額3").ToString) = 6, Mid(objDT(0).Item("費用額3").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 5, Left(objDT(0).Item("費用額3").ToString, 1), ""))
                    .Cells(52, 76) = IIf(Len(objDT(0).Item("費用額3").ToString) = 6, Mid(objDT(0).Item("費用額3").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 5, Mid(objDT(0).Item("費用額3").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 4, Left(objDT(0).Item("費用額3").ToString, 1), "")))
                    .Cells(52, 79) = IIf(Len(objDT(0).Item("費用額3").ToString) = 6, Mid(objDT(0).Item("費用額3").ToString, 4, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 5, Mid(objDT(0).Item("費用額3").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 4, Mid(objDT(0).Item("費用額3").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 3, Left(objDT(0).Item("費用額3").ToString, 1), ""))))
                    .Cells(52, 82) = IIf(Len(objDT(0).Item("費用額3").ToString) = 6, Mid(objDT(0).Item("費用額3").ToString, 5, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 5, Mid(objDT(0).Item("費用額3").ToString, 4, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 4, Mid(objDT(0).Item("費用額3").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 3, Mid(objDT(0).Item("費用額3").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額3").ToString) = 2, Left(objDT(0).Item("費用額3").ToString, 1), "")))))
                    .Cells(52, 85) = IIf(objDT(0).Item("費用額3").ToString = 0, "", Right(objDT(0).Item("費用額3").ToString, 1))
                End If
            End If


            ' Cost amount 4 uses columns 70 to 85 of row 53.
            If Not IsDBNull(objDT(0).Item("費用額4").ToString) Then
                If Val(Left(objDT(0).Item("費用額4").ToString, 1)) = 0 Then
                    .Cells(53, 70) = ""
                    .Cells(53, 73) = ""
                    .Cells(53, 76) = ""
                    .Cells(53, 79) = ""
                    .Cells(53, 82) = ""
                    .Cells(53, 85) = ""
                Else
                    .Cells(53, 70) = IIf(Len(objDT(0).Item("費用額4").ToString) = 6, Left(objDT(0).Item("費用額4").ToString, 1), "")
                    .Cells(53, 73) = IIf(Len(objDT(0).Item("費用額4").ToString) = 6, Mid(objDT(0).Item("費用額4").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 5, Left(objDT(0).Item("費用額4").ToString, 1), ""))
                    .Cells(53, 76) = IIf(Len(objDT(0).Item("費用額4").ToString) = 6, Mid(objDT(0).Item("費用額4").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 5, Mid(objDT(0).Item("費用額4").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 4, Left(objDT(0).Item("費用額4").ToString, 1), "")))
                    .Cells(53, 79) = IIf(Len(objDT(0).Item("費用額4").ToString) = 6, Mid(objDT(0).Item("費用額4").ToString, 4, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 5, Mid(objDT(0).Item("費用額4").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 4, Mid(objDT(0).Item("費用額4").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 3, Left(objDT(0).Item("費用額4").ToString, 1), ""))))
                    .Cells(53, 82) = IIf(Len(objDT(0).Item("費用額4").ToString) = 6, Mid(objDT(0).Item("費用額4").ToString, 5, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 5, Mid(objDT(0).Item("費用額4").ToString, 4, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 4, Mid(objDT(0).Item("費用額4").ToString, 3, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 3, Mid(objDT(0).Item("費用額4").ToString, 2, 1), IIf(Len(objDT(0).Item("費用額4").ToString) = 2, Left(objDT(0).Item("費用額4").ToString, 1), "")))))
                    .Cells(53, 85) = IIf(objDT(0).Item("費用額4").ToString = 0, "", Right(objDT(0).Item("費用額4").ToString, 1))
                End If
            End If

            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 70
            ' Insurance shares for items 1 to 4 go to rows 50 to 53, columns 88 to 103. No
            ' public-funding condition applies to them.
            If Not IsDBNull(objDT(0).Item("保険分1").ToString) Then

                ' Same six-cell right alignment as the cost amount, over columns 88 to 103: "4821"
                ' gives blank, blank, 4, 8, 2, 1, and a value whose first character reads as 0
                ' blanks the whole row.
                If Val(Left(objDT(0).Item("保険分1").ToString, 1)) = 0 Then
                    ' A first character that reads as 0 clears every cell of row 50 from column 88
                    ' to 103.
                    .Cells(50, 88) = ""
                    .Cells(50, 91) = ""
                    .Cells(50, 94) = ""
                    .Cells(50, 97) = ""
                    .Cells(50, 100) = ""
                    .Cells(50, 103) = ""
                Else
                    ' With length 6, each cell takes one character: "120000" gives 1, 2, 0, 0, 0,
                    ' 0, and the ones cell keeps its 0 because the whole value is not zero.
                    .Cells(50, 88) = IIf(Len(objDT(0).Item("保険分1").ToString) = 6, Left(objDT(0).Item("保険分1").ToString, 1), "")
                    .Cells(50, 91) = IIf(Len(objDT(0).Item("保険分1").ToString) = 6, Mid(objDT(0).Item("保険分1").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 5, Left(objDT(0).Item("保険分1").ToString, 1), ""))
                    .Cells(50, 94) = IIf(Len(objDT(0).Item("保険分1").ToString) = 6, Mid(objDT(0).Item("保険分1").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 5, Mid(objDT(0).Item("保険分1").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 4, Left(objDT(0).Item("保険分1").ToString, 1), "")))
                    .Cells(50, 97) = IIf(Len(objDT(0).Item("保険分1").ToString) = 6, Mid(objDT(0).Item("保険分1").ToString, 4, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 5, Mid(objDT(0).Item("保険分1").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 4, Mid(objDT(0).Item("保険分1").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 3, Left(objDT(0).Item("保険分1").ToString, 1), ""))))
                    .Cells(50, 100) = IIf(Len(objDT(0).Item("保険分1").ToString) = 6, Mid(objDT(0).Item("保険分1").ToString, 5, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 5, Mid(objDT(0).Item("保険分1").ToString, 4, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 4, Mid(objDT(0).Item("保険分1").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 3, Mid(objDT(0).Item("保険分1").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分1").ToString) = 2, Left(objDT(0).Item("保険分1").ToString, 1), "")))))
                    .Cells(50, 103) = IIf(objDT(0).Item("保険分1").ToString = 0, "", Right(objDT(0).Item("保険分1").ToString, 1))
                End If

            End If

            ' Insurance share 2 uses the same six columns on row 51.
            If Not IsDBNull(objDT(0).Item("保険分2").ToString) Then
                If Val(Left(objDT(0).Item("保険分2").ToString, 1)) = 0 Then
                    .Cells(51, 88) = ""
                    .Cells(51, 91) = ""
                    .Cells(51, 94) = ""
                    .Cells(51, 97) = ""
                    .Cells(51, 100) = ""
                    .Cells(51, 103) = ""
                Else
                    ' Length 5 leaves column 88 blank: "54321" gives blank, 5, 4, 3, 2, 1.
                    .Cells(51, 88) = IIf(Len(objDT(0).Item("保険分2").ToString) = 6, Left(objDT(0).Item("保険分2").ToString, 1), "")
                    .Cells(51, 91) = IIf(Len(objDT(0).Item("保険分2").ToString) = 6, Mid(objDT(0).Item("保険分2").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 5, Left(objDT(0).Item("保険分2").ToString, 1), ""))
                    .Cells(51, 94) = IIf(Len(objDT(0).Item("保険分2").ToString) = 6, Mid(objDT(0).Item("保険分2").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 5, Mid(objDT(0).Item("保険分2").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 4, Left(objDT(0).Item("保険分2").ToString, 1), "")))
                    .Cells(51, 97) = IIf(Len(objDT(0).Item("保険分2").ToString) = 6, Mid(objDT(0).Item("保険分2").ToString, 4, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 5, Mid(objDT(0).Item("保険分2").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 4, Mid(objDT(0).Item("保険分2").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 3, Left(objDT(0).Item("保険分2").ToString, 1), ""))))
                    .Cells(51, 100) = IIf(Len(objDT(0).Item("保険分2").ToString) = 6, Mid(objDT(0).Item("保険分2").ToString, 5, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 5, Mid(objDT(0).Item("保険分2").ToString, 4, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 4, Mid(objDT(0).Item("保険分2").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 3, Mid(objDT(0).Item("保険分2").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分2").ToString) = 2, Left(objDT(0).Item("保険分2").ToString, 1), "")))))
                    .Cells(51, 103) = IIf(objDT(0).Item("保険分2").ToString = 0, "", Right(objDT(0).Item("保険分2").ToString, 1))
                End If

            End If


            ' Insurance share 3 uses the same six columns on row 52.
            If Not IsDBNull(objDT(0).Item("保険分3").ToString) Then
                If Val(Left(objDT(0).Item("保険分3").ToString, 1)) = 0 Then
                    .Cells(52, 88) = ""
                    .Cells(52, 91) = ""
                    .Cells(52, 94) = ""
                    .Cells(52, 97) = ""
                    .Cells(52, 100) = ""
                    .Cells(52, 103) = ""
                Else
                    .Cells(52, 88) = IIf(Len(objDT(0).Item("保険分3").ToString) = 6, Left(objDT(0).Item("保険分3").ToString, 1), "")
                    .Cells(52, 91) = IIf(Len(objDT(0).Item("保険分3").ToString) = 6, Mid(objDT(0).Item("保険分3").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 5, Left(objDT(0).Item("保険分3").ToString, 1), ""))
                    .Cells(52, 94) = IIf(Len(objDT(0).Item("保険分3").ToString) = 6, Mid(objDT(0).Item("保険分3").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 5, Mid(objDT(0).Item("保険分3").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 4, Left(objDT(0).Item("保険分3").ToString, 1), "")))
                    .Cells(52, 97) = IIf(Len(objDT(0).Item("保険分3").ToString) = 6, Mid(objDT(0).Item("保険分3").ToString, 4, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 5, Mid(objDT(0).Item("保険分3").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 4, Mid(objDT(0).Item("保険分3").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 3, Left(objDT(0).Item("保険分3").ToString, 1), ""))))
                    .Cells(52, 100) = IIf(Len(objDT(0).Item("保険分3").ToString) = 6, Mid(objDT(0).Item("保険分3").ToString, 5, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 5, Mid(objDT(0).Item("保険分3").ToString, 4, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 4, Mid(objDT(0).Item("保険分3").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 3, Mid(objDT(0).Item("保険分3").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分3").ToString) = 2, Left(objDT(0).Item("保険分3").ToString, 1), "")))))
                    .Cells(52, 103) = IIf(objDT(0).Item("保険分3").ToString = 0, "", Right(objDT(0).Item("保険分3").ToString, 1))
                End If
            End If


            ' Insurance share 4 uses the same six columns on row 53.
            If Not IsDBNull(objDT(0).Item("保険分4").ToString) Then
                If Val(Left(objDT(0).Item("保険分4").ToString, 1)) = 0 Then
                    .Cells(53, 88) = ""
                    .Cells(53, 91) = ""
                    .Cells(53, 94) = ""
                    .Cells(53, 97) = ""
                    .Cells(53, 100) = ""
                    .Cells(53, 103) = ""
                Else
                    .Cells(53, 88) = IIf(Len(objDT(0).Item("保険分4").ToString) = 6, Left(objDT(0).Item("保険分4").ToString, 1), "")
                    .Cells(53, 91) = IIf(Len(objDT(0).Item("保険分4").ToString) = 6, Mid(objDT(0).Item("保険分4").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 5, Left(objDT(0).Item("保険分4").ToString, 1), ""))
                    .Cells(53, 94) = IIf(Len(objDT(0).Item("保険分4").ToString) = 6, Mid(objDT(0).Item("保険分4").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 5, Mid(objDT(0).Item("保険分4").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 4, Left(objDT(0).Item("保険分4").ToString, 1), "")))
                    .Cells(53, 97) = IIf(Len(objDT(0).Item("保険分4").ToString) = 6, Mid(objDT(0).Item("保険分4").ToString, 4, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 5, Mid(objDT(0).Item("保険分4").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 4, Mid(objDT(0).Item("保険分4").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 3, Left(objDT(0).Item("保険分4").ToString, 1), ""))))
                    .Cells(53, 100) = IIf(Len(objDT(0).Item("保険分4").ToString) = 6, Mid(objDT(0).Item("保険分4").ToString, 5, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 5, Mid(objDT(0).Item("保険分4").ToString, 4, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 4, Mid(objDT(0).Item("保険分4").ToString, 3, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 3, Mid(objDT(0).Item("保険分4").ToString, 2, 1), IIf(Len(objDT(0).Item("保険分4").ToString) = 2, Left(objDT(0).Item("保険分4").ToString, 1), "")))))
                    .Cells(53, 103) = IIf(objDT(0).Item("保険分4").ToString = 0, "", Right(objDT(0).Item("保険分4").ToString, 1))
                End If
            End If
        End With

        ' With alerts off, SaveAs replaces an existing file of the same name without asking.
        xlApp.DisplayAlerts = False
        ' Version is text and compares as a number here; below 12 the workbook is neither saved
        ' nor closed.
        If xlApp.Version >= 12 Then
            ' Saves under the template's file name in the user's Documents folder; from here on
            ' the open workbook refers to that copy.
            xlApp.ActiveWorkbook.SaveAs(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書19" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")

            提供サービス_実績フォロー.Cursor = Cursors.Default                       'MSG印刷が終わりましたの表示中にマウスポインタ解除

            ' Closing with True saves once more, into the Documents copy that SaveAs made current,
            ' not into the template.
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are turned back on only on the normal path; the Finally block turns them off
        ' again before quitting.
        xlApp.DisplayAlerts = True
        ' The DataTable keeps its own rows, so the cell writes did not need the connection. It is
        ' closed here once the workbook has been handled.
        objCon.Close()
        Finally
            ' With alerts off, Quit does not stop at a save prompt for a workbook that is still
            ' open, for example when the version check skipped the save or a cell write threw.
            xlApp.DisplayAlerts = False
            ' Quit ends the Excel process that CreateObject started, separate from any Excel the
            ' user has open.
            xlApp.Quit()
            ' xlApp is handed to MRComObject only after Quit, and nothing uses it after this call.
            MRComObject(xlApp)
        End Try
    End Sub
End Module
