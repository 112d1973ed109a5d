' Builds one 様式第七の三 statement as an Excel workbook: it opens the .xltx template from パス in a
' hidden Excel instance, fills cells and ellipse shapes, and saves the result as .xlsx in the
' user's Documents folder under a name made from the on-screen 氏名 and 実施年月. Header values come
' from the first row of the 様式第七の三 table in the Jet database, read over a connection that is
' closed before any cell is written. Detail lines come from DataGridView2 on 提供サービス_実績フォロー, while
' controls on 利用者登録 decide which 公費 fields are written and on which row the detail lines start.
' The old output is deleted first, the workbook is saved and closed before Quit, and the Excel
' wrappers are handed to MRComObject last.
Partial Module 帳票様式第七の三作成

    ''' <summary>
    ''' Takes no arguments and returns nothing; every input comes from controls on the 提供サービス_実績フォロー
    ''' and 利用者登録 forms, from the database file and from the template under パス. The steps run in a
    ''' fixed order on the calling thread: delete the old output, start Excel, open the template,
    ''' query, write the header, write the detail lines, save, then release. Both files under パス
    ''' have to exist before the call, because the code opens them without checking first.
    ''' </summary>
    Public Sub 作成()

        '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
        '   1.1 Office関連宣言
        '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        ' Each level of the Excel object chain is kept in its own variable, and at the end each
        ' one is passed to MRComObject in the order sheet, sheets, book, books, with Quit called
        ' just before the application itself.
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        ' Holds the template path first and is later reassigned to the output path that SaveAs
        ' uses.
        Dim strFName As String

        ' The output path is built from the on-screen name and month. The same expression is
        ' rebuilt before SaveAs and must stay identical, or the old file is not removed. Kill
        ' raises an error if the file is locked, for example still open in Excel, and this happens
        ' before any Excel instance is started.
        If System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第七の三）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx") = True Then
            ' With the earlier output removed here, SaveAs later writes to a path where no file
            ' exists.
            Kill(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第七の三）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx")
        End If
        '*************************************************************
        '            １、帳票設定
        '*************************************************************
        xlApp = New Microsoft.Office.Interop.Excel.Application

        ' Excel is started before the database is opened, and this instance ends only at the Quit
        ' call near the end of this method.
        xlBooks = xlApp.Workbooks
        ' Every cell coordinate below is tied to the layout of this template. Moving a box in the
        ' template means changing the column numbers here.
        strFName = パス & "\居宅サービス介護給付費明細書（様式第七の三）.xltx"
        ' With Editable left at its default, Open on an .xltx gives a new workbook based on the
        ' template. The template file itself is therefore never changed, and the result has to be
        ' stored with SaveAs under a new path.
        xlBook = xlBooks.Open(strFName)

        ' Worksheets contains only worksheet tabs, so Item(1), counted from 1, is the leftmost
        ' worksheet even if the template also holds chart sheets.
        xlSheets = xlBook.Worksheets
        ' The shape toggles below go through xlApp.ActiveSheet, not xlSheet. The two point to the
        ' same sheet only while the template opens with its first sheet active. Moving or
        ' reordering sheets in the template breaks that link.
        xlSheet = xlSheets.Item(1)
        ' The instance stays hidden for the whole run, so any prompt Excel raises cannot be
        ' answered by the user.
        xlApp.Visible = False

        '*************************************************************
        '            ２、データベースとワークテーブル接続
        '*************************************************************
        Dim DBcon As System.Data.OleDb.OleDbConnection
        ' One connection serves both queries. It is opened once and closed right after the second
        ' Fill, so every later step reads only the two in-memory DataTables and the form controls.
        DBcon = New System.Data.OleDb.OleDbConnection
        ' Microsoft.Jet.OLEDB.4.0 is available only to 32-bit processes, so the application must
        ' run as x86.
        DBcon.ConnectionString = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" _
          & "Data Source=" & パス & "\介護給付費請求業務_H27FYTrial.mdb"
        ' Fill uses this already-open connection as it is, and both adapters share it.
        DBcon.Open()

        ' Every write inside this block still names xlSheet or xlApp.ActiveSheet in full, so the
        ' With adds no implicit target to any call.
        With xlSheet
            Dim tblShapes As Microsoft.Office.Interop.Excel.Shapes

            '第*表
            Dim da帳票See = New System.Data.OleDb.OleDbDataAdapter( _
                              "SELECT * FROM 様式第七の三 WHERE 実施年月=?" & _
                              " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), _
                             DBcon)
            ' OLE DB parameters are matched by position, not by name. The "@実施年月" label is
            ' ignored, and this value fills the single ? in the query.
            da帳票See.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ' 整理番号 goes through Val before it is pasted into the query text, so "12a" becomes 12
            ' and an empty box becomes 0; only 実施年月 travels as a parameter. Rows beyond the first
            ' in this table are never read.
            Dim dt帳票See As New DataTable

            ' Everything below reads the first row of this table. If no 様式第七の三 row exists for the
            ' month and 整理番号, the table stays empty and the first read fails.
            da帳票See.Fill(dt帳票See)

            ' Joins 共通項目 to 介護記録マスタ on 整理番号 and keeps the 介護記録マスタ rows whose サービスコード starts with
            ' AF for the person whose 共通項目.氏名 equals the on-screen name, sorted by サービスコード.
            ' Through the Jet OLE DB provider, % is the Like wildcard.
            Dim da帳票受給者See = New System.Data.OleDb.OleDbDataAdapter( _
                           "SELECT 介護記録マスタ.* " & _
                           "FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 " & _
                           "Where (((共通項目.氏名) = ?) " & _
                           "And ((介護記録マスタ.サービスコード) Like 'AF%'))" & _
                           "ORDER BY 介護記録マスタ.サービスコード;", DBcon)
            ' The name is matched as exact text, so two people who share the same 氏名 in 共通項目 both
            ' contribute rows to this table.
            da帳票受給者See.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim dt帳票受給者See As New DataTable

            ' Fill leaves a connection open if it was already open when called, which is why the
            ' explicit Close follows.
            da帳票受給者See.Fill(dt帳票受給者See)
            ' Closed before any cell is written, so the database file is not held open during the
            ' Excel writes and the save.
            DBcon.Close()


            '-------------------------------------------------------------------
            '共通項目
            '-------------------------------------------------------------------

            '1. 作成年月(西暦)
            xlSheet.Cells(4, 113) = IIf(IsDBNull(dt帳票See(0).Item("実施年月").ToString), "", Mid(dt帳票See(0).Item("実施年月").ToString, 2, 1))
            ' Together with the line above, this takes characters 2, 3, 5 and the last of 実施年月.
            ' For a six-character value such as "X27/04" the four boxes get 2, 7, 0, 4. For any
            ' other length, the last box takes a different position.
            xlSheet.Cells(4, 117) = IIf(IsDBNull(dt帳票See(0).Item("実施年月").ToString), "", Mid(dt帳票See(0).Item("実施年月").ToString, 3, 1))
            ' Position 4, the separator in a value such as "X27/04", is skipped, so only the
            ' digits reach the four boxes.
            xlSheet.Cells(4, 129) = IIf(IsDBNull(dt帳票See(0).Item("実施年月").ToString), "", Mid(dt帳票See(0).Item("実施年月").ToString, 5, 1))
            xlSheet.Cells(4, 133) = IIf(IsDBNull(dt帳票See(0).Item("実施年月").ToString), "", Right(dt帳票See(0).Item("実施年月").ToString, 1))

            ' The three 公費 blocks write the same row 4 cells, eight boxes from column 24 to column
            ' 59 at steps of 5. If more than one 負担者番号 box on 利用者登録 is filled, the later block
            ' overwrites the earlier one, so the highest-numbered filled 公費 ends up on the sheet.
            ' The condition reads the on-screen form while the digits come from the database row,
            ' so the two must agree.
            If 利用者登録.txt公費1負担者番号.Text <> "" Then
                '法別番号公費１
                xlSheet.Cells(4, 24) = IIf(IsDBNull(dt帳票See(0).Item("公費1負担者番号").ToString), "", Left(dt帳票See(0).Item("公費1負担者番号").ToString, 1))
                ' Mid with length 1 returns an empty string once the position is past the end,
                ' while Right always returns the final character. A six-character number "123456"
                ' therefore gives 1 to 6 in columns 24 to 49, blank in column 54, and 6 again in
                ' column 59.
                xlSheet.Cells(4, 29) = IIf(IsDBNull(dt帳票See(0).Item("公費1負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費1負担者番号").ToString, 2, 1))
                xlSheet.Cells(4, 34) = IIf(IsDBNull(dt帳票See(0).Item("公費1負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費1負担者番号").ToString, 3, 1))
                xlSheet.Cells(4, 39) = IIf(IsDBNull(dt帳票See(0).Item("公費1負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費1負担者番号").ToString, 4, 1))
                xlSheet.Cells(4, 44) = IIf(IsDBNull(dt帳票See(0).Item("公費1負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費1負担者番号").ToString, 5, 1))
                xlSheet.Cells(4, 49) = IIf(IsDBNull(dt帳票See(0).Item("公費1負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費1負担者番号").ToString, 6, 1))
                xlSheet.Cells(4, 54) = IIf(IsDBNull(dt帳票See(0).Item("公費1負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費1負担者番号").ToString, 7, 1))
                xlSheet.Cells(4, 59) = IIf(IsDBNull(dt帳票See(0).Item("公費1負担者番号").ToString), "", Right(dt帳票See(0).Item("公費1負担者番号").ToString, 1))
            End If

            ' Every one of the eight cells is assigned, so no 公費1 digit survives once this block
            ' runs, even when the 公費2 number is shorter.
            If 利用者登録.txt公費2負担者番号.Text <> "" Then
                '法別番号公費２
                xlSheet.Cells(4, 24) = IIf(IsDBNull(dt帳票See(0).Item("公費2負担者番号").ToString), "", Left(dt帳票See(0).Item("公費2負担者番号").ToString, 1))
                xlSheet.Cells(4, 29) = IIf(IsDBNull(dt帳票See(0).Item("公費2負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費2負担者番号").ToString, 2, 1))
                xlSheet.Cells(4, 34) = IIf(IsDBNull(dt帳票See(0).Item("公費2負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費2負担者番号").ToString, 3, 1))
                xlSheet.Cells(4, 39) = IIf(IsDBNull(dt帳票See(0).Item("公費2負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費2負担者番号").ToString, 4, 1))
                xlSheet.Cells(4, 44) = IIf(IsDBNull(dt帳票See(0).Item("公費2負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費2負担者番号").ToString, 5, 1))
                xlSheet.Cells(4, 49) = IIf(IsDBNull(dt帳票See(0).Item("公費2負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費2負担者番号").ToString, 6, 1))
                xlSheet.Cells(4, 54) = IIf(IsDBNull(dt帳票See(0).Item("公費2負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費2負担者番号").ToString, 7, 1))
                xlSheet.Cells(4, 59) = IIf(IsDBNull(dt帳票See(0).Item("公費2負担者番号").ToString), "", Right(dt帳票See(0).Item("公費2負担者番号").ToString, 1))
            End If

            ' Runs last of the three 負担者番号 blocks, so its digits are what remain in row 4 whenever
            ' its screen box is filled.
            If 利用者登録.txt公費3負担者番号.Text <> "" Then
                '法別番号公費3
                xlSheet.Cells(4, 24) = IIf(IsDBNull(dt帳票See(0).Item("公費3負担者番号").ToString), "", Left(dt帳票See(0).Item("公費3負担者番号").ToString, 1))
                xlSheet.Cells(4, 29) = IIf(IsDBNull(dt帳票See(0).Item("公費3負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費3負担者番号").ToString, 2, 1))
                xlSheet.Cells(4, 34) = IIf(IsDBNull(dt帳票See(0).Item("公費3負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費3負担者番号").ToString, 3, 1))
                xlSheet.Cells(4, 39) = IIf(IsDBNull(dt帳票See(0).Item("公費3負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費3負担者番号").ToString, 4, 1))
                xlSheet.Cells(4, 44) = IIf(IsDBNull(dt帳票See(0).Item("公費3負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費3負担者番号").ToString, 5, 1))
                xlSheet.Cells(4, 49) = IIf(IsDBNull(dt帳票See(0).Item("公費3負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費3負担者番号").ToString, 6, 1))
                xlSheet.Cells(4, 54) = IIf(IsDBNull(dt帳票See(0).Item("公費3負担者番号").ToString), "", Mid(dt帳票See(0).Item("公費3負担者番号").ToString, 7, 1))
                xlSheet.Cells(4, 59) = IIf(IsDBNull(dt帳票See(0).Item("公費3負担者番号").ToString), "", Right(dt帳票See(0).Item("公費3負担者番号").ToString, 1))
            End If

            ' 受給者番号 is seven characters in seven boxes from column 24 to column 54, and the same
            ' overwrite order as the 負担者番号 blocks applies. A longer value loses its middle
            ' characters, because the last box takes only the final character.
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                '受給者番号１
                xlSheet.Cells(5, 24) = IIf(IsDBNull(dt帳票See(0).Item("公費1受給者番号").ToString), "", Left(dt帳票See(0).Item("公費1受給者番号").ToString, 1))
                ' IIf evaluates both of its branch arguments before choosing, so the Left, Mid or
                ' Right call runs on every line. A DBNull column reaches them only as the empty
                ' string from ToString, which leaves all seven boxes blank.
                xlSheet.Cells(5, 29) = IIf(IsDBNull(dt帳票See(0).Item("公費1受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費1受給者番号").ToString, 2, 1))
                xlSheet.Cells(5, 34) = IIf(IsDBNull(dt帳票See(0).Item("公費1受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費1受給者番号").ToString, 3, 1))
                xlSheet.Cells(5, 39) = IIf(IsDBNull(dt帳票See(0).Item("公費1受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費1受給者番号").ToString, 4, 1))
                xlSheet.Cells(5, 44) = IIf(IsDBNull(dt帳票See(0).Item("公費1受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費1受給者番号").ToString, 5, 1))
                xlSheet.Cells(5, 49) = IIf(IsDBNull(dt帳票See(0).Item("公費1受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費1受給者番号").ToString, 6, 1))
                xlSheet.Cells(5, 54) = IIf(IsDBNull(dt帳票See(0).Item("公費1受給者番号").ToString), "", Right(dt帳票See(0).Item("公費1受給者番号").ToString, 1))
            End If
            ' Tested independently of the 公費1 check, so with both screen boxes filled the two
            ' blocks run in order 1 then 2 and all seven boxes end with the 公費2 characters.
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                '受給者番号２
                xlSheet.Cells(5, 24) = IIf(IsDBNull(dt帳票See(0).Item("公費2受給者番号").ToString), "", Left(dt帳票See(0).Item("公費2受給者番号").ToString, 1))
                xlSheet.Cells(5, 29) = IIf(IsDBNull(dt帳票See(0).Item("公費2受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費2受給者番号").ToString, 2, 1))
                xlSheet.Cells(5, 34) = IIf(IsDBNull(dt帳票See(0).Item("公費2受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費2受給者番号").ToString, 3, 1))
                xlSheet.Cells(5, 39) = IIf(IsDBNull(dt帳票See(0).Item("公費2受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費2受給者番号").ToString, 4, 1))
                xlSheet.Cells(5, 44) = IIf(IsDBNull(dt帳票See(0).Item("公費2受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費2受給者番号").ToString, 5, 1))
                xlSheet.Cells(5, 49) = IIf(IsDBNull(dt帳票See(0).Item("公費2受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費2受給者番号").ToString, 6, 1))
                xlSheet.Cells(5, 54) = IIf(IsDBNull(dt帳票See(0).Item("公費2受給者番号").ToString), "", Right(dt帳票See(0).Item("公費2受給者番号").ToString, 1))
            End If
            ' Last of the three 受給者番号 blocks, so its characters stand whenever its screen box is
            ' filled, regardless of the other two.
            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                '受給者番号３
                xlSheet.Cells(5, 24) = IIf(IsDBNull(dt帳票See(0).Item("公費3受給者番号").ToString), "", Left(dt帳票See(0).Item("公費3受給者番号").ToString, 1))
                xlSheet.Cells(5, 29) = IIf(IsDBNull(dt帳票See(0).Item("公費3受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費3受給者番号").ToString, 2, 1))
                xlSheet.Cells(5, 34) = IIf(IsDBNull(dt帳票See(0).Item("公費3受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費3受給者番号").ToString, 3, 1))
                xlSheet.Cells(5, 39) = IIf(IsDBNull(dt帳票See(0).Item("公費3受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費3受給者番号").ToString, 4, 1))
                xlSheet.Cells(5, 44) = IIf(IsDBNull(dt帳票See(0).Item("公費3受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費3受給者番号").ToString, 5, 1))
                xlSheet.Cells(5, 49) = IIf(IsDBNull(dt帳票See(0).Item("公費3受給者番号").ToString), "", Mid(dt帳票See(0).Item("公費3受給者番号").ToString, 6, 1))
                xlSheet.Cells(5, 54) = IIf(IsDBNull(dt帳票See(0).Item("公費3受給者番号").ToString), "", Right(dt帳票See(0).Item("公費3受給者番号").ToString, 1))

            End If
            '5. 保険者番号
            xlSheet.Cells(6, 121) = IIf(IsDBNull(dt帳票See(0).Item("保険者番号").ToString), "", Left(dt帳票See(0).Item("保険者番号").ToString, 1))
            ' 保険者番号 uses six boxes from column 121 to column 141 at steps of 4, so "123456" gives
            ' 1, 2, 3, 4, 5, 6.
            xlSheet.Cells(6, 125) = IIf(IsDBNull(dt帳票See(0).Item("保険者番号").ToString), "", Mid(dt帳票See(0).Item("保険者番号").ToString, 2, 1))
            xlSheet.Cells(6, 129) = IIf(IsDBNull(dt帳票See(0).Item("保険者番号").ToString), "", Mid(dt帳票See(0).Item("保険者番号").ToString, 3, 1))
            xlSheet.Cells(6, 133) = IIf(IsDBNull(dt帳票See(0).Item("保険者番号").ToString), "", Mid(dt帳票See(0).Item("保険者番号").ToString, 4, 1))
            xlSheet.Cells(6, 137) = IIf(IsDBNull(dt帳票See(0).Item("保険者番号").ToString), "", Mid(dt帳票See(0).Item("保険者番号").ToString, 5, 1))
            xlSheet.Cells(6, 141) = IIf(IsDBNull(dt帳票See(0).Item("保険者番号").ToString), "", Right(dt帳票See(0).Item("保険者番号").ToString, 1))

            '7. 被保険者番号
            xlSheet.Cells(8, 21) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Left(dt帳票See(0).Item("被保険者番号").ToString, 1))
            ' 被保険者番号 uses ten boxes from column 21 to column 66 at steps of 5. "1234567890" fills
            ' them in order, while a nine-character "123456789" puts 9 in column 61 and again in
            ' column 66, since the last box always takes the final character.
            xlSheet.Cells(8, 26) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Mid(dt帳票See(0).Item("被保険者番号").ToString, 2, 1))
            xlSheet.Cells(8, 31) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Mid(dt帳票See(0).Item("被保険者番号").ToString, 3, 1))
            xlSheet.Cells(8, 36) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Mid(dt帳票See(0).Item("被保険者番号").ToString, 4, 1))
            xlSheet.Cells(8, 41) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Mid(dt帳票See(0).Item("被保険者番号").ToString, 5, 1))
            xlSheet.Cells(8, 46) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Mid(dt帳票See(0).Item("被保険者番号").ToString, 6, 1))
            xlSheet.Cells(8, 51) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Mid(dt帳票See(0).Item("被保険者番号").ToString, 7, 1))
            xlSheet.Cells(8, 56) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Mid(dt帳票See(0).Item("被保険者番号").ToString, 8, 1))
            xlSheet.Cells(8, 61) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Mid(dt帳票See(0).Item("被保険者番号").ToString, 9, 1))
            xlSheet.Cells(8, 66) = IIf(IsDBNull(dt帳票See(0).Item("被保険者番号").ToString), "", Right(dt帳票See(0).Item("被保険者番号").ToString, 1))

            '8. 氏名
            xlSheet.Cells(10, 21) = IIf(IsDBNull(dt帳票See(0).Item("フリガナ").ToString), "", dt帳票See(0).Item("フリガナ").ToString)
            ' The name and its フリガナ are written whole into single cells, not split into boxes.
            xlSheet.Cells(11, 21) = IIf(IsDBNull(dt帳票See(0).Item("氏名").ToString), "", dt帳票See(0).Item("氏名").ToString)

            '9. 生年月日
            tblShapes = xlSheet.Shapes
            ' The era letter M, T or S shows exactly one of ellipses 1 to 3. Any other leading
            ' character, or an empty value, leaves the template's own visibility unchanged.
            If Left(dt帳票See(0).Item("生年月日").ToString, 1) = "M" Then
                ' Shapes are looked up by the names they carry in the template, so renaming or
                ' deleting an ellipse in the template makes this lookup raise an error at run
                ' time.
                xlApp.ActiveSheet.Shapes("円/楕円 1").Visible = True
                xlApp.ActiveSheet.Shapes("円/楕円 2").Visible = False
                xlApp.ActiveSheet.Shapes("円/楕円 3").Visible = False
            End If

            ' The three era tests are separate Ifs, yet at most one can match, because each
            ' compares the same single leading character with a different letter.
            If Left(dt帳票See(0).Item("生年月日").ToString, 1) = "T" Then
                xlApp.ActiveSheet.Shapes("円/楕円 1").Visible = False
                xlApp.ActiveSheet.Shapes("円/楕円 2").Visible = True
                xlApp.ActiveSheet.Shapes("円/楕円 3").Visible = False
            End If

            If Left(dt帳票See(0).Item("生年月日").ToString, 1) = "S" Then
                xlApp.ActiveSheet.Shapes("円/楕円 1").Visible = False
                xlApp.ActiveSheet.Shapes("円/楕円 2").Visible = False
                xlApp.ActiveSheet.Shapes("円/楕円 3").Visible = True
            End If

            ' Birth date digits are read from positions 2 and 3 for the year, 5 and 6 for the
            ' month, and 8 and the last for the day. Positions 1, 4 and 7 are the era letter and
            ' the separators. "S23.05.17" gives 2, 3 | 0, 5 | 1, 7 in columns 21, 24 | 30, 33 |
            ' 39, 42.
            xlSheet.Cells(14, 21) = IIf(IsDBNull(dt帳票See(0).Item("生年月日").ToString), "", Mid(dt帳票See(0).Item("生年月日").ToString, 2, 1))
            xlSheet.Cells(14, 24) = IIf(IsDBNull(dt帳票See(0).Item("生年月日").ToString), "", Mid(dt帳票See(0).Item("生年月日").ToString, 3, 1))
            xlSheet.Cells(14, 30) = IIf(IsDBNull(dt帳票See(0).Item("生年月日").ToString), "", Mid(dt帳票See(0).Item("生年月日").ToString, 5, 1))
            xlSheet.Cells(14, 33) = IIf(IsDBNull(dt帳票See(0).Item("生年月日").ToString), "", Mid(dt帳票See(0).Item("生年月日").ToString, 6, 1))
            xlSheet.Cells(14, 39) = IIf(IsDBNull(dt帳票See(0).Item("生年月日").ToString), "", Mid(dt帳票See(0).Item("生年月日").ToString, 8, 1))
            xlSheet.Cells(14, 42) = IIf(IsDBNull(dt帳票See(0).Item("生年月日").ToString), "", Right(dt帳票See(0).Item("生年月日").ToString, 1))
            '10.性別
            If dt帳票See(0).Item("性別").ToString = "男" Then
                ' Only the exact text "男" or "女" switches ellipses 4 and 5. Any other value leaves
                ' the template's marks as they are.
                xlApp.ActiveSheet.Shapes("円/楕円 4").Visible = True
                ' When the value is 男, ellipse 4 is shown and ellipse 5 hidden whatever the
                ' template had saved for them.
                xlApp.ActiveSheet.Shapes("円/楕円 5").Visible = False
            End If

            If dt帳票See(0).Item("性別").ToString = "女" Then
                ' Mirror of the 男 case; one value cannot satisfy both tests, so at most one of the
                ' two blocks runs.
                xlApp.ActiveSheet.Shapes("円/楕円 4").Visible = FAlse
                xlApp.ActiveSheet.Shapes("円/楕円 5").Visible = True
            End If


            '11. 要介護状態区分
            Dim s要介護状態区分 As String = dt帳票See(0).Item("要介護状態区分").ToString
            ' 要支援1 shows ellipse 7 and 要支援2 shows ellipse 8. Any other value, including every 要介護
            ' level and an empty value, shows ellipse 6.
            Select Case s要介護状態区分
                ' The text has to equal 要支援1 exactly, with no surrounding spaces, for this case to
                ' match.
                Case "要支援1"
                    xlApp.ActiveSheet.Shapes("円/楕円 6").Visible = False
                    xlApp.ActiveSheet.Shapes("円/楕円 7").Visible = True
                    xlApp.ActiveSheet.Shapes("円/楕円 8").Visible = False
                ' Same pattern for 要支援2, leaving only ellipse 8 visible.
                Case "要支援2"
                    xlApp.ActiveSheet.Shapes("円/楕円 6").Visible = False
                    xlApp.ActiveSheet.Shapes("円/楕円 7").Visible = False
                    xlApp.ActiveSheet.Shapes("円/楕円 8").Visible = True


                ' Every branch of this Select sets all three ellipses, so marks 6 to 8 are always
                ' reset here, unlike the era and sex marks, which keep the template's state when
                ' no test matches.
                Case Else
                    xlApp.ActiveSheet.Shapes("円/楕円 6").Visible = True
                    xlApp.ActiveSheet.Shapes("円/楕円 7").Visible = False
                    xlApp.ActiveSheet.Shapes("円/楕円 8").Visible = False
            End Select

            '12. 認定有効期間
            xlSheet.Cells(16, 28) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間開始").ToString), "", Mid(dt帳票See(0).Item("認定有効期間開始").ToString, 2, 1))
            ' The validity period uses the same positional layout as the birth date, but no era
            ' mark is drawn. The leading character is skipped.
            xlSheet.Cells(16, 32) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間開始").ToString), "", Mid(dt帳票See(0).Item("認定有効期間開始").ToString, 3, 1))
            ' A start date such as "H27.04.01" gives 2, 7 in columns 28 and 32, then 0, 4 in
            ' columns 40 and 44, then 0, 1 in columns 52 and 56.
            xlSheet.Cells(16, 40) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間開始").ToString), "", Mid(dt帳票See(0).Item("認定有効期間開始").ToString, 5, 1))
            xlSheet.Cells(16, 44) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間開始").ToString), "", Mid(dt帳票See(0).Item("認定有効期間開始").ToString, 6, 1))
            xlSheet.Cells(16, 52) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間開始").ToString), "", Mid(dt帳票See(0).Item("認定有効期間開始").ToString, 8, 1))
            xlSheet.Cells(16, 56) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間開始").ToString), "", Right(dt帳票See(0).Item("認定有効期間開始").ToString, 1))
            ' The end date uses the same six columns one row lower, in row 17.
            xlSheet.Cells(17, 28) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間終了").ToString), "", Mid(dt帳票See(0).Item("認定有効期間終了").ToString, 2, 1))
            xlSheet.Cells(17, 32) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間終了").ToString), "", Mid(dt帳票See(0).Item("認定有効期間終了").ToString, 3, 1))
            xlSheet.Cells(17, 40) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間終了").ToString), "", Mid(dt帳票See(0).Item("認定有効期間終了").ToString, 5, 1))
            xlSheet.Cells(17, 44) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間終了").ToString), "", Mid(dt帳票See(0).Item("認定有効期間終了").ToString, 6, 1))
            xlSheet.Cells(17, 52) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間終了").ToString), "", Mid(dt帳票See(0).Item("認定有効期間終了").ToString, 8, 1))
            xlSheet.Cells(17, 56) = IIf(IsDBNull(dt帳票See(0).Item("認定有効期間終了").ToString), "", Right(dt帳票See(0).Item("認定有効期間終了").ToString, 1))
            '9. 請求者事業所番号(見出し)
            xlSheet.Cells(8, 95) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Left(dt帳票See(0).Item("請求事業者事業所番号").ToString, 1))
            ' 事業所番号 goes into ten boxes from column 95 to column 140 at steps of 5.
            xlSheet.Cells(8, 100) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者事業所番号").ToString, 2, 1))
            ' "1234567890" fills the ten boxes in order. A nine-character value puts its last
            ' digit both in column 135 and again in column 140, because the final box always takes
            ' the last character.
            xlSheet.Cells(8, 105) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者事業所番号").ToString, 3, 1))
            xlSheet.Cells(8, 110) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者事業所番号").ToString, 4, 1))
            xlSheet.Cells(8, 115) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者事業所番号").ToString, 5, 1))
            xlSheet.Cells(8, 120) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者事業所番号").ToString, 6, 1))
            xlSheet.Cells(8, 125) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者事業所番号").ToString, 7, 1))
            xlSheet.Cells(8, 130) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者事業所番号").ToString, 8, 1))
            xlSheet.Cells(8, 135) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者事業所番号").ToString, 9, 1))
            xlSheet.Cells(8, 140) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所番号").ToString), "", Right(dt帳票See(0).Item("請求事業者事業所番号").ToString, 1))

            '10. 請求事業者事業所名称
            xlSheet.Cells(10, 95) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者事業所名称").ToString), "", dt帳票See(0).Item("請求事業者事業所名称").ToString)
            '11. 請求事業者事業所郵便番号
            xlSheet.Cells(12, 99) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者郵便番号").ToString), "", Left(dt帳票See(0).Item("請求事業者郵便番号").ToString, 1))
            ' The postal code goes into three boxes at columns 99 to 107, then jumps to 115 to
            ' clear the template's gap, then four boxes up to 127. The stored value must have no
            ' hyphen: "1234567" gives 123 | 4567.
            xlSheet.Cells(12, 103) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者郵便番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者郵便番号").ToString, 2, 1))
            ' The split is by position only: a value stored as "123-4567" would give 1, 2, 3 and
            ' then -, 4, 5, 7, putting the hyphen in column 115 and dropping the 6.
            xlSheet.Cells(12, 107) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者郵便番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者郵便番号").ToString, 3, 1))
            xlSheet.Cells(12, 115) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者郵便番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者郵便番号").ToString, 4, 1))
            xlSheet.Cells(12, 119) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者郵便番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者郵便番号").ToString, 5, 1))
            xlSheet.Cells(12, 123) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者郵便番号").ToString), "", Mid(dt帳票See(0).Item("請求事業者郵便番号").ToString, 6, 1))
            xlSheet.Cells(12, 127) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者郵便番号").ToString), "", Right(dt帳票See(0).Item("請求事業者郵便番号").ToString, 1))

            '12. 請求事業者所在地
            xlSheet.Cells(13, 95) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者所在地").ToString), "", dt帳票See(0).Item("請求事業者所在地").ToString)
            '13. 連絡先
            xlSheet.Cells(16, 108) = IIf(IsDBNull(dt帳票See(0).Item("請求事業者連絡先").ToString), "", dt帳票See(0).Item("請求事業者連絡先").ToString)
            '14 サービス単位数合計（事業所）

            If Not IsDBNull(dt帳票See(0).Item("サービス単位数合計事業分").ToString) Then
                ' Right-aligns the total in six boxes at columns 35 to 65, six apart. A value of
                ' length L fills the last L boxes and leaves the leading ones blank, so "12345"
                ' gives blank, 1, 2, 3, 4, 5. A value longer than six characters matches no
                ' branch, so only the last box gets a digit.
                xlSheet.Cells(39, 35) = IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 6, Left(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 1), "")
                ' Each box tests the length from 6 downward. For "1234", columns 35 and 41 get
                ' empty strings, column 47 gets Left = 1, column 53 gets Mid 2 = 2, column 59 gets
                ' Mid 3 = 3, and column 65 gets Right = 4.
                xlSheet.Cells(39, 41) = IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 6, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 5, Left(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 1), ""))
                xlSheet.Cells(39, 47) = IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 6, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 5, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 4, Left(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 1), "")))
                xlSheet.Cells(39, 53) = IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 6, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 4, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 5, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 4, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 3, Left(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 1), ""))))
                xlSheet.Cells(39, 59) = IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 6, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 5, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 5, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 4, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 4, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 3, Mid(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("サービス単位数合計事業分").ToString) = 2, Left(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 1), "")))))
                ' The last box is written with no length test, so an empty value puts an empty
                ' string here and every box of the total stays blank.
                xlSheet.Cells(39, 65) = Right(dt帳票See(0).Item("サービス単位数合計事業分").ToString, 1)
            End If

            '15. サービス単位合計(公費分）
            If Not IsDBNull(dt帳票See(0).Item("サービス単位数号家公費分").ToString) Then
                ' This uses the same right alignment as the 事業分 total, at columns 71 to 101.
                xlSheet.Cells(39, 71) = IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 6, Left(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 1), "")
                ' The column name サービス単位数号家公費分 must match the database field exactly. "987" gives
                ' blank in columns 71, 77 and 83, then 9, 8, 7 in columns 89, 95 and 101.
                xlSheet.Cells(39, 77) = IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 6, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 5, Left(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 1), ""))
                xlSheet.Cells(39, 83) = IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 6, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 5, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 4, Left(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 1), "")))
                xlSheet.Cells(39, 89) = IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 6, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 4, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 5, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 4, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 3, Left(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 1), ""))))
                xlSheet.Cells(39, 95) = IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 6, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 5, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 5, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 4, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 4, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 3, Mid(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("サービス単位数号家公費分").ToString) = 2, Left(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 1), "")))))
                xlSheet.Cells(39, 101) = Right(dt帳票See(0).Item("サービス単位数号家公費分").ToString, 1)
            End If

            '16. 単位数単価(事業所)
            xlSheet.Cells(40, 25) = Left(dt帳票See(0).Item("単位数単価事業分").ToString, 1)
            ' The rate uses four boxes at columns 25, 30, 35 and 40. Characters 1 and 2 go to the
            ' first two boxes and character 3, the decimal point, is skipped. "10.72" gives 1, 0,
            ' 7, 2. "10.7" gives 1, 0, 7, 0. "10" gives 1, 0, 0, 0.
            xlSheet.Cells(40, 30) = Mid(dt帳票See(0).Item("単位数単価事業分").ToString, 2, 1)
            ' A five-character rate such as "11.40" takes its fourth and last characters for
            ' columns 35 and 40, giving 1, 1, 4, 0.
            xlSheet.Cells(40, 35) = IIf(Len(dt帳票See(0).Item("単位数単価事業分").ToString) = 2, 0, Mid(dt帳票See(0).Item("単位数単価事業分").ToString, 4, 1))
            xlSheet.Cells(40, 40) = IIf(Len(dt帳票See(0).Item("単位数単価事業分").ToString) = 4, 0, Right(dt帳票See(0).Item("単位数単価事業分").ToString, 1))
            '公費1
            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                ' All three 公費 blocks write the same three boxes at columns 71, 77 and 83, so the
                ' last block that runs decides the result. The rate text is compared with numbers
                ' through VB's implicit conversion. A rate of "100" gives 1, 0, 0 and a rate of
                ' "90" gives blank, 9, 0.
                If Not IsDBNull(dt帳票See(0).Item("給付率公費分").ToString) Then
                    ' Column 71 and the False branch of column 77 hand Excel numbers, while every
                    ' other box here receives a one-character string.
                    xlSheet.Cells(41, 71) = IIf(dt帳票See(0).Item("給付率公費分").ToString = 100, 1, "")
                    xlSheet.Cells(41, 77) = IIf(dt帳票See(0).Item("給付率公費分").ToString < 100, Left(dt帳票See(0).Item("給付率公費分").ToString, 1), 0)
                    xlSheet.Cells(41, 83) = Right(dt帳票See(0).Item("給付率公費分").ToString, 1)
                End If
            End If
            '公費2
            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                ' All three 公費 blocks read the same 給付率公費分 column; only the screen condition that
                ' lets them run differs.
                If Not IsDBNull(dt帳票See(0).Item("給付率公費分").ToString) Then
                    xlSheet.Cells(41, 71) = IIf(dt帳票See(0).Item("給付率公費分").ToString = 100, 1, "")
                    xlSheet.Cells(41, 77) = IIf(dt帳票See(0).Item("給付率公費分").ToString < 100, Left(dt帳票See(0).Item("給付率公費分").ToString, 1), 0)
                    xlSheet.Cells(41, 83) = Right(dt帳票See(0).Item("給付率公費分").ToString, 1)
                End If
            End If
            '公費3
            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                ' Because the value comes from that single shared column, the result with several
                ' screen boxes filled equals what the first block alone would write.
                If Not IsDBNull(dt帳票See(0).Item("給付率公費分").ToString) Then
                    xlSheet.Cells(41, 71) = IIf(dt帳票See(0).Item("給付率公費分").ToString = 100, 1, "")
                    xlSheet.Cells(41, 77) = IIf(dt帳票See(0).Item("給付率公費分").ToString < 100, Left(dt帳票See(0).Item("給付率公費分").ToString, 1), 0)
                    xlSheet.Cells(41, 83) = Right(dt帳票See(0).Item("給付率公費分").ToString, 1)
                End If
            End If
            '17. 事業者請求額
            If Not IsDBNull(dt帳票See(0).Item("事業費請求額事業分").ToString) Then
                ' This uses the same right alignment, in row 42 at columns 35 to 65.
                xlSheet.Cells(42, 35) = IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 6, Left(dt帳票See(0).Item("事業費請求額事業分").ToString, 1), "")
                ' A six-character amount such as "123456" fills columns 35 to 65 in order; shorter
                ' amounts shift right as in the unit totals.
                xlSheet.Cells(42, 41) = IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 6, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 5, Left(dt帳票See(0).Item("事業費請求額事業分").ToString, 1), ""))
                xlSheet.Cells(42, 47) = IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 6, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 5, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 4, Left(dt帳票See(0).Item("事業費請求額事業分").ToString, 1), "")))
                xlSheet.Cells(42, 53) = IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 6, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 4, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 5, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 4, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 3, Left(dt帳票See(0).Item("事業費請求額事業分").ToString, 1), ""))))
                xlSheet.Cells(42, 59) = IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 6, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 5, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 5, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 4, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 4, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 3, Mid(dt帳票See(0).Item("事業費請求額事業分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("事業費請求額事業分").ToString) = 2, Left(dt帳票See(0).Item("事業費請求額事業分").ToString, 1), "")))))
                xlSheet.Cells(42, 65) = Right(dt帳票See(0).Item("事業費請求額事業分").ToString, 1)
            End If
            '18. 事業者請求額
            If Not IsDBNull(dt帳票See(0).Item("事業費請求額公費分").ToString) Then
                ' This uses the same right alignment, in row 42 at columns 71 to 101.
                xlSheet.Cells(42, 71) = IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 6, Left(dt帳票See(0).Item("事業費請求額公費分").ToString, 1), "")
                ' "50" gives blanks in columns 71 to 89, then 5 in column 95 and 0 in column 101.
                xlSheet.Cells(42, 77) = IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 6, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 5, Left(dt帳票See(0).Item("事業費請求額公費分").ToString, 1), ""))
                xlSheet.Cells(42, 83) = IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 6, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 5, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 4, Left(dt帳票See(0).Item("事業費請求額公費分").ToString, 1), "")))
                xlSheet.Cells(42, 89) = IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 6, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 4, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 5, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 4, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 3, Left(dt帳票See(0).Item("事業費請求額公費分").ToString, 1), ""))))
                xlSheet.Cells(42, 95) = IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 6, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 5, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 5, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 4, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 4, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 3, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 3, Mid(dt帳票See(0).Item("事業費請求額公費分").ToString, 2, 1), IIf(Len(dt帳票See(0).Item("事業費請求額公費分").ToString) = 2, Left(dt帳票See(0).Item("事業費請求額公費分").ToString, 1), "")))))
                xlSheet.Cells(42, 101) = Right(dt帳票See(0).Item("事業費請求額公費分").ToString, 1)
            End If

            '----------------------------------------------------------------------'
            '入所されてない場合
            If Not 利用者登録.opt住所地特例対象者.Checked Then
                '19-1 短期入所サービス種類
                For n As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                    ' Detail lines start at row 20, while the totals were already written to rows
                    ' 39 to 42. More than 19 grid rows would write over them. The service name goes
                    ' in column 6 of the line's row.
                    xlSheet.Cells(20 + n, 6) = 提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(1).Value
                    '19-2 サービスコード
                    xlSheet.Cells(20 + n, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 1)
                    ' The service code goes into six boxes from column 35 to column 50 at steps of
                    ' 3, one character per box.
                    xlSheet.Cells(20 + n, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 2, 1)
                    ' The code is read from the grid by position, so "123456" puts 1 to 6 into
                    ' columns 35, 38, 41, 44, 47 and 50 of row 20 + n.
                    xlSheet.Cells(20 + n, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 3, 1)
                    xlSheet.Cells(20 + n, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 4, 1)
                    xlSheet.Cells(20 + n, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 5, 1)
                    xlSheet.Cells(20 + n, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 1)
                    '19-3 回数
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value) = 4 Then

                        ' 回数 is right-aligned into four boxes at columns 53 to 62. A
                        ' three-character value leaves column 53 blank and a two-character value
                        ' leaves columns 53 and 56 blank, so "12" gives blank, blank, 1, 2. A
                        ' value of any other length matches no branch and writes nothing to this
                        ' row.
                        xlSheet.Cells(20 + n, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                        ' "1234" gives 1, 2, 3, 4 in columns 53, 56, 59 and 62.
                        xlSheet.Cells(20 + n, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 2, 1)
                        xlSheet.Cells(20 + n, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 3, 1)
                        xlSheet.Cells(20 + n, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                    End If
                    ' The three- and two-character tests are separate Ifs after the four-character
                    ' one, and each blanks the boxes its digits do not reach, so template content
                    ' left in those boxes is cleared.
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value)) = 3 Then
                        xlSheet.Cells(20 + n, 53) = ""
                        xlSheet.Cells(20 + n, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                        xlSheet.Cells(20 + n, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 2, 1)
                        xlSheet.Cells(20 + n, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value)) = 2 Then
                        xlSheet.Cells(20 + n, 53) = ""
                        xlSheet.Cells(20 + n, 56) = ""
                        xlSheet.Cells(20 + n, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                        xlSheet.Cells(20 + n, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                    End If

                    '19-4 日数
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value) Then
                        ' 日数 uses two boxes at columns 65 and 68. A one-digit value such as "7"
                        ' goes to column 68 only, and column 65 is not touched. DBNull clears both
                        ' boxes.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value)) = 2 Then
                            ' "15" gives 1 in column 65 and 5 in column 68.
                            xlSheet.Cells(20 + n, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value, 1)
                            xlSheet.Cells(20 + n, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value)) = 1 Then
                            ' A value of three or more characters matches neither length test and
                            ' leaves both boxes as the template holds them.
                            xlSheet.Cells(20 + n, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value, 1)
                        End If

                    Else
                        xlSheet.Cells(20 + n, 65) = ""
                        xlSheet.Cells(20 + n, 68) = ""
                    End If


                    '19-5　単位数
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value) Then
                        ' 単位数 is right-aligned into six boxes from column 71 to column 86 at steps
                        ' of 3. "12345" gives blank, 1, 2, 3, 4, 5. Lengths of 1 or more than 6
                        ' match no branch and write nothing.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 6 Then
                            ' A leading "0" is compared as the number 0 and blanked, so "012345"
                            ' gives blank, 1, 2, 3, 4, 5.
                            xlSheet.Cells(20 + n, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1))
                            xlSheet.Cells(20 + n, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 2, 1)
                            xlSheet.Cells(20 + n, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 3, 1)
                            xlSheet.Cells(20 + n, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 4, 1)
                            xlSheet.Cells(20 + n, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 5, 1)
                            xlSheet.Cells(20 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)

                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 5 Then
                            xlSheet.Cells(20 + n, 71) = ""
                            xlSheet.Cells(20 + n, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                            xlSheet.Cells(20 + n, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 2, 1)
                            xlSheet.Cells(20 + n, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 3, 1)
                            xlSheet.Cells(20 + n, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 4, 1)
                            xlSheet.Cells(20 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 4 Then
                            xlSheet.Cells(20 + n, 71) = ""
                            xlSheet.Cells(20 + n, 74) = ""
                            ' "1234" gives blank, blank, 1, 2, 3, 4 across columns 71 to 86.
                            xlSheet.Cells(20 + n, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                            xlSheet.Cells(20 + n, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 2, 1)
                            xlSheet.Cells(20 + n, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 3, 1)
                            xlSheet.Cells(20 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 3 Then
                            xlSheet.Cells(20 + n, 71) = ""
                            xlSheet.Cells(20 + n, 74) = ""
                            xlSheet.Cells(20 + n, 77) = ""
                            ' The leading zero is blanked here too: "050" leaves columns 71 to 80
                            ' blank and gives 5 in column 83 and 0 in column 86.
                            xlSheet.Cells(20 + n, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1))
                            xlSheet.Cells(20 + n, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 2, 1)
                            xlSheet.Cells(20 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 2 Then
                            xlSheet.Cells(20 + n, 71) = ""
                            xlSheet.Cells(20 + n, 74) = ""
                            xlSheet.Cells(20 + n, 77) = ""
                            xlSheet.Cells(20 + n, 80) = ""
                            ' "12" fills only columns 83 and 86 with 1 and 2; the four boxes
                            ' before them are cleared.
                            xlSheet.Cells(20 + n, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                            xlSheet.Cells(20 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                        End If
                    Else
                        xlSheet.Cells(20 + n, 71) = ""
                        xlSheet.Cells(20 + n, 74) = ""
                        xlSheet.Cells(20 + n, 77) = ""
                        xlSheet.Cells(20 + n, 80) = ""
                        xlSheet.Cells(20 + n, 83) = ""
                        xlSheet.Cells(20 + n, 86) = ""
                    End If

                    '20　サービス単位数+受給資格
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value) Then
                        ' This value uses two boxes at columns 89 and 92. A single digit goes to
                        ' column 92 and column 89 is blanked.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value)) = 2 Then
                            ' "10" gives 1 in column 89 and 0 in column 92.
                            xlSheet.Cells(20 + n, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value, 1)
                            xlSheet.Cells(20 + n, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value)) = 1 Then
                            xlSheet.Cells(20 + n, 89) = ""
                            xlSheet.Cells(20 + n, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value, 1)
                        End If
                    Else
                        xlSheet.Cells(20 + n, 89) = ""
                        xlSheet.Cells(20 + n, 92) = ""
                    End If
                    '21.金額(単位数×地域差)
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value) Then
                        ' 金額 is right-aligned into five boxes from column 95 to column 107. "4321"
                        ' gives blank, 4, 3, 2, 1. A single "0" shows as an empty last box. A
                        ' value longer than five characters writes nothing.
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 5 Then
                            ' "54321" fills columns 95, 98, 101, 104 and 107 with 5, 4, 3, 2, 1.
                            xlSheet.Cells(20 + n, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                            xlSheet.Cells(20 + n, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 2, 1)
                            xlSheet.Cells(20 + n, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 3, 1)
                            xlSheet.Cells(20 + n, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 4, 1)
                            xlSheet.Cells(20 + n, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 4 Then
                            xlSheet.Cells(20 + n, 95) = ""
                            xlSheet.Cells(20 + n, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                            xlSheet.Cells(20 + n, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 2, 1)
                            xlSheet.Cells(20 + n, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 3, 1)
                            xlSheet.Cells(20 + n, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 3 Then
                            xlSheet.Cells(20 + n, 95) = ""
                            xlSheet.Cells(20 + n, 98) = ""
                            ' "321" gives blank, blank, 3, 2, 1.
                            xlSheet.Cells(20 + n, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                            xlSheet.Cells(20 + n, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 2, 1)
                            xlSheet.Cells(20 + n, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 2 Then
                            xlSheet.Cells(20 + n, 95) = ""
                            xlSheet.Cells(20 + n, 98) = ""
                            xlSheet.Cells(20 + n, 101) = ""
                            ' "21" puts 2 in column 104 and 1 in column 107, clearing the three
                            ' boxes before them.
                            xlSheet.Cells(20 + n, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                            xlSheet.Cells(20 + n, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 1 Then
                            xlSheet.Cells(20 + n, 95) = ""
                            xlSheet.Cells(20 + n, 98) = ""
                            xlSheet.Cells(20 + n, 101) = ""
                            xlSheet.Cells(20 + n, 104) = ""
                            ' A single "7" lands in column 107 with the four boxes before it
                            ' cleared.
                            xlSheet.Cells(20 + n, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1))
                        End If
                    Else
                        xlSheet.Cells(20 + n, 95) = ""
                        xlSheet.Cells(20 + n, 98) = ""
                        xlSheet.Cells(20 + n, 101) = ""
                        xlSheet.Cells(20 + n, 104) = ""
                        xlSheet.Cells(20 + n, 107) = ""
                    End If

                    '22.サービス種類
                    xlSheet.Cells(20 + n, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(10).Value)

                Next
                ' Both 住所地特例 branches write these two cells.
                xlSheet.Cells(49, 119) = 1
                ' These two cells are set after the loop, so they get 1 even when the grid has no
                ' rows and the loop body never runs.
                xlSheet.Cells(49, 132) = 1
            End If
            '----------------------------------------------------------------------------------------------------------------------
            '入所されている場合
            '----------------------------------------------------------------------------------------------------------------------
            If 利用者登録.opt住所地特例対象者.Checked Then
                'サービス種類
                For n As Integer = 0 To 提供サービス_実績フォロー.DataGridView2.RowCount - 1
                    ' In this branch the detail lines start at row 31 and the service name sits in
                    ' column 12 on the same row. With more than 8 grid rows the lines reach row
                    ' 39, where the totals are. All other columns match the other branch.
                    xlSheet.Cells(31 + n, 12) = 提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(1).Value
                    ' The two branches test Checked with and without Not, so only one of them
                    ' writes detail lines; with n = 0 the first grid line lands on row 31.
                    xlSheet.Cells(31 + n, 35) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 1)
                    xlSheet.Cells(31 + n, 38) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 2, 1)
                    xlSheet.Cells(31 + n, 41) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 3, 1)
                    xlSheet.Cells(31 + n, 44) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 4, 1)
                    xlSheet.Cells(31 + n, 47) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 5, 1)
                    xlSheet.Cells(31 + n, 50) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(2).Value, 1)
                    '19-3 回数
                    If Len(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value) = 4 Then

                        ' The same length tests as in the other branch apply, so "123" here gives
                        ' blank, 1, 2, 3 on row 31 + n.
                        xlSheet.Cells(31 + n, 53) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                        xlSheet.Cells(31 + n, 56) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 2, 1)
                        xlSheet.Cells(31 + n, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 3, 1)
                        xlSheet.Cells(31 + n, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value)) = 3 Then
                        xlSheet.Cells(31 + n, 53) = ""
                        xlSheet.Cells(31 + n, 56) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                        xlSheet.Cells(31 + n, 59) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 2, 1)
                        xlSheet.Cells(31 + n, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                    End If
                    If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value)) = 2 Then
                        xlSheet.Cells(31 + n, 53) = ""
                        xlSheet.Cells(31 + n, 56) = ""
                        xlSheet.Cells(31 + n, 59) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                        xlSheet.Cells(31 + n, 62) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(3).Value, 1)
                    End If

                    '19-4 日数
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value)) = 2 Then
                            ' Same two-box rule as before: "9" writes only column 68 on row 31 +
                            ' n, and "15" writes both boxes.
                            xlSheet.Cells(31 + n, 65) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value, 1)
                            xlSheet.Cells(31 + n, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value)) = 1 Then
                            xlSheet.Cells(31 + n, 68) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(4).Value, 1)
                        End If

                    Else
                        xlSheet.Cells(31 + n, 65) = ""
                        xlSheet.Cells(31 + n, 68) = ""
                    End If


                    '19-5　単位数
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 6 Then
                            ' As in the other branch, a leading "0" in a six-character value
                            ' leaves column 71 blank.
                            xlSheet.Cells(31 + n, 71) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1))
                            xlSheet.Cells(31 + n, 74) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 2, 1)
                            xlSheet.Cells(31 + n, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 3, 1)
                            xlSheet.Cells(31 + n, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 4, 1)
                            xlSheet.Cells(31 + n, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 5, 1)
                            xlSheet.Cells(31 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)

                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 5 Then
                            xlSheet.Cells(31 + n, 71) = ""
                            ' "12345" gives blank, 1, 2, 3, 4, 5 on row 31 + n.
                            xlSheet.Cells(31 + n, 74) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                            xlSheet.Cells(31 + n, 77) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 2, 1)
                            xlSheet.Cells(31 + n, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 3, 1)
                            xlSheet.Cells(31 + n, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 4, 1)
                            xlSheet.Cells(31 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 4 Then
                            xlSheet.Cells(31 + n, 71) = ""
                            xlSheet.Cells(31 + n, 74) = ""
                            xlSheet.Cells(31 + n, 77) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                            xlSheet.Cells(31 + n, 80) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 2, 1)
                            xlSheet.Cells(31 + n, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 3, 1)
                            xlSheet.Cells(31 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 3 Then
                            xlSheet.Cells(31 + n, 71) = ""
                            xlSheet.Cells(31 + n, 74) = ""
                            xlSheet.Cells(31 + n, 77) = ""
                            ' A leading "0" in a three-character value is blanked here as well, so
                            ' "050" shows only 5 and 0.
                            xlSheet.Cells(31 + n, 80) = IIf(Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1) = 0, "", Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1))
                            xlSheet.Cells(31 + n, 83) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 2, 1)
                            xlSheet.Cells(31 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value)) = 2 Then
                            xlSheet.Cells(31 + n, 71) = ""
                            xlSheet.Cells(31 + n, 74) = ""
                            xlSheet.Cells(31 + n, 77) = ""
                            xlSheet.Cells(31 + n, 80) = ""
                            xlSheet.Cells(31 + n, 83) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                            xlSheet.Cells(31 + n, 86) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(5).Value, 1)
                        End If
                    Else
                        xlSheet.Cells(31 + n, 71) = ""
                        xlSheet.Cells(31 + n, 74) = ""
                        xlSheet.Cells(31 + n, 77) = ""
                        xlSheet.Cells(31 + n, 80) = ""
                        xlSheet.Cells(31 + n, 83) = ""
                        xlSheet.Cells(31 + n, 86) = ""
                    End If

                    '20　サービス単位数+受給資格
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value)) = 2 Then
                            ' Same two-box rule for this value as in the other branch, written on
                            ' row 31 + n.
                            xlSheet.Cells(31 + n, 89) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value, 1)
                            xlSheet.Cells(31 + n, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value, 1)
                        End If
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value)) = 1 Then
                            xlSheet.Cells(31 + n, 89) = ""
                            xlSheet.Cells(31 + n, 92) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(6).Value, 1)
                        End If
                    Else
                        xlSheet.Cells(31 + n, 89) = ""
                        xlSheet.Cells(31 + n, 92) = ""
                    End If
                    '21.金額(単位数×地域差)
                    If Not IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value) Then
                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 5 Then
                            xlSheet.Cells(31 + n, 95) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                            xlSheet.Cells(31 + n, 98) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 2, 1)
                            xlSheet.Cells(31 + n, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 3, 1)
                            xlSheet.Cells(31 + n, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 4, 1)
                            xlSheet.Cells(31 + n, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 4 Then
                            xlSheet.Cells(31 + n, 95) = ""
                            ' "4321" gives blank, 4, 3, 2, 1 across columns 95 to 107 on row 31 +
                            ' n.
                            xlSheet.Cells(31 + n, 98) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                            xlSheet.Cells(31 + n, 101) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 2, 1)
                            xlSheet.Cells(31 + n, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 3, 1)
                            xlSheet.Cells(31 + n, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 3 Then
                            xlSheet.Cells(31 + n, 95) = ""
                            xlSheet.Cells(31 + n, 98) = ""
                            xlSheet.Cells(31 + n, 101) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                            xlSheet.Cells(31 + n, 104) = Mid(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 2, 1)
                            xlSheet.Cells(31 + n, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 2 Then
                            xlSheet.Cells(31 + n, 95) = ""
                            xlSheet.Cells(31 + n, 98) = ""
                            xlSheet.Cells(31 + n, 101) = ""
                            xlSheet.Cells(31 + n, 104) = Left(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                            xlSheet.Cells(31 + n, 107) = Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1)
                        End If

                        If Len(CStr(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value)) = 1 Then
                            xlSheet.Cells(31 + n, 95) = ""
                            xlSheet.Cells(31 + n, 98) = ""
                            xlSheet.Cells(31 + n, 101) = ""
                            xlSheet.Cells(31 + n, 104) = ""
                            ' As in the other branch, a lone "0" leaves column 107 empty.
                            xlSheet.Cells(31 + n, 107) = IIf(Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1) = 0, "", Right(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(7).Value, 1))
                        End If
                    Else
                        xlSheet.Cells(31 + n, 95) = ""
                        xlSheet.Cells(31 + n, 98) = ""
                        xlSheet.Cells(31 + n, 101) = ""
                        xlSheet.Cells(31 + n, 104) = ""
                        xlSheet.Cells(31 + n, 107) = ""
                    End If

                    '22.サービス種類
                    xlSheet.Cells(31 + n, 110) = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(10).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(n).Cells(10).Value)


                Next
                ' The same two cells and values as at the end of the other branch, set after the
                ' loop whatever the row count.
                xlSheet.Cells(49, 119) = 1
                xlSheet.Cells(49, 132) = 1
            End If


        End With

        ' Without this, the hidden Excel instance could raise an overwrite or save dialog that no
        ' one can see or answer, and the call would hang.
        xlApp.DisplayAlerts = False


        ' Version is a string such as "16.0", and VB converts it for the numeric comparison. The
        ' .xlsx format needs version 12 or later. Below 12, nothing is saved and no file is
        ' produced.
        If xlApp.Version >= 12 Then
            '2007以降なら、xlsx形式で保存

            strFName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第七の三）" & "(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ")" & ".xlsx"

            ' ActiveWorkbook is the workbook opened from the template, since it is the only one in
            ' this new Excel instance. The path must match the one deleted at the start.
            xlApp.ActiveWorkbook.SaveAs(strFName)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            '最終的にファイルを完成するには必ず閉じる必要あり
            xlApp.ActiveWorkbook.Close(True)
        End If
        ' Alerts are switched back on whether or not the save branch ran; when it did, the only
        ' workbook was already closed, so Quit meets no open workbook.
        xlApp.DisplayAlerts = True

        '終了処理
        MRComObject(xlSheet)
        ' The wrappers go to MRComObject from the innermost object outward, sheet first, then the
        ' collections and the workbook.
        MRComObject(xlSheets)
        MRComObject(xlBook)
        MRComObject(xlBooks)
        ' Quit runs after every wrapper except the application has been passed to MRComObject, and
        ' before the application wrapper itself is passed.
        xlApp.Quit()
        ' The application wrapper is handed over last, after Quit, so it is still usable for the
        ' Quit call.
        MRComObject(xlApp)

    End Sub
End Module
