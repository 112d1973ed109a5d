' Fills the first sheet of an existing workbook in the user's Documents folder with header data
' for one person and month, then saves it in place and shuts Excel down. 様式第二複数公費2 builds the
' workbook path from the name and month shown on 提供サービス_実績フォロー and opens that workbook. It reads
' the matching 様式第二 row from a Jet database and writes its values into three identical blocks 64
' rows apart. Open fails unless the workbook already exists at that path.
Imports Microsoft.Office.Interop

Partial Module 帳票様式第二複数公費3作成
    Public Sub 様式第二複数公費2()

        Dim cn As System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim dt As DataTable

        'Excel設定
        Dim appExcel As Excel.Application = New Excel.Application
        ' All the work after Excel starts sits in this Try, so the Finally quits Excel even when
        ' opening, querying or writing throws.
        Try
        Dim booksExcel As Excel.Workbooks = appExcel.Workbooks
        Dim bookMyBook As Excel.Workbook
        Dim sMyBook As String
        'ブック設定
        sMyBook = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' The third argument is ReadOnly, and False opens the workbook writable so the later
        ' SaveAs can overwrite the same path.
        bookMyBook = booksExcel.Open(sMyBook, , False)

        'ブック内のシート指定
        Dim sheets As Microsoft.Office.Interop.Excel.Sheets
        sheets = bookMyBook.Worksheets

        Dim targetSheet1 As Excel.Worksheet
        ' Only the first worksheet is written.
        targetSheet1 = sheets(1)

        appExcel.Visible = False

        appExcel.Visible = False

        cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cn.Open()
        'データに接続(データソース指定）
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 " & _
                    "WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' The month is bound to the positional ? placeholder, while 整理番号 is concatenated after
        ' Val, so text with no leading digits becomes 0.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

        dt = New DataTable
        ' Only dt(0) is used below; if no row matches, dt(0) throws and the Finally block still
        ' runs.
        da.Fill(dt)
        cn.Close()

        With targetSheet1

            'セルに値を入力　FOR3回繰り返し
            For k = 1 To 3
                ' The row 19 + 64 * (k - 1) gives 19, 83 and 147 for the three blocks, and each
                ' character of the number goes into its own cell, four columns apart.
                .Cells(19 + 64 * (k - 1), 37) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(19 + 64 * (k - 1), 41) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + 64 * (k - 1), 45) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + 64 * (k - 1), 49) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + 64 * (k - 1), 53) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + 64 * (k - 1), 57) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + 64 * (k - 1), 61) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + 64 * (k - 1), 65) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + 64 * (k - 1), 69) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
                ' For a 10-character value such as 1234567890, columns 37 to 73 get 1 through 0.
                ' For 9 characters, Mid at position 9 and Right both give the ninth character, so
                ' columns 69 and 73 repeat it.
                .Cells(19 + 64 * (k - 1), 73) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Microsoft.VisualBasic.Right(dt(0).Item("請求事業者事業所番号").ToString, 1))
            Next

            'FOR3回繰り返し
            For l = 1 To 3
                ' The name goes whole into column 96 of each block.
                .Cells(19 + 64 * (l - 1), 96) = IIf(IsDBNull(dt(0).Item("居宅サービス計画事業所名称").ToString), "", dt(0).Item("居宅サービス計画事業所名称").ToString)
            Next

            'FOR3回繰り返し
            For m = 1 To 3
                '開始日
                .Cells(22 + 64 * (m - 1), 19) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給開始日").ToString, 2, 1))
                ' Characters 1, 4 and 7 are skipped. For a 9-character value, columns 19 and 25
                ' get characters 2 and 3, 37 and 43 get 5 and 6, 55 gets 8, and 61 gets the last
                ' one.
                .Cells(22 + 64 * (m - 1), 25) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給開始日").ToString, 3, 1))
                .Cells(22 + 64 * (m - 1), 37) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給開始日").ToString, 5, 1))
                .Cells(22 + 64 * (m - 1), 43) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給開始日").ToString, 6, 1))
                .Cells(22 + 64 * (m - 1), 55) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給開始日").ToString, 8, 1))
                .Cells(22 + 64 * (m - 1), 61) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Microsoft.VisualBasic.Right(dt(0).Item("受給開始日").ToString, 1))
            Next

            'FOR3回繰り返し
            For n = 1 To 3
                '中止日
                .Cells(22 + 64 * (n - 1), 91) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給中止日").ToString, 2, 1))
                ' These are the same character positions as the start date, placed in columns 91
                ' to 133.
                .Cells(22 + 64 * (n - 1), 97) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給中止日").ToString, 3, 1))
                .Cells(22 + 64 * (n - 1), 109) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給中止日").ToString, 5, 1))
                .Cells(22 + 64 * (n - 1), 115) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給中止日").ToString, 6, 1))
                .Cells(22 + 64 * (n - 1), 127) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Microsoft.VisualBasic.Mid(dt(0).Item("受給中止日").ToString, 8, 1))
                .Cells(22 + 64 * (n - 1), 133) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Microsoft.VisualBasic.Right(dt(0).Item("受給中止日").ToString, 1))
            Next

        End With

        ' With alerts off, SaveAs over the file that is already there does not ask before
        ' overwriting.
        appExcel.DisplayAlerts = False

        '--- バージョンの判定 Excel 2007 以降の場合 ---
        If CDbl(appExcel.Version) >= 12 Then
            ' The path is rebuilt exactly as before, so the workbook is saved over itself.
            sMyBook = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費1）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            '名前を付けて保存
            appExcel.ActiveWorkbook.SaveAs(sMyBook)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            ' Versions below 12 skip this block, so the workbook is never saved and is still open
            ' when Quit runs.
            appExcel.ActiveWorkbook.Close(True)

        End If
        appExcel.DisplayAlerts = True
        Finally
            ' Alerts are turned off again so that Quit does not stop on a save prompt for a
            ' workbook left open.
            appExcel.DisplayAlerts = False
            appExcel.Quit()
            ' After Quit, the application object is passed to MRComObject.
            MRComObject(appExcel)
        End Try


    End Sub

End Module
