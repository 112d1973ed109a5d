' Fills the first sheet of a per-client workbook in Documents with values from the 様式第二 table,
' then saves it back to the same path. The method starts a hidden Excel and opens the workbook
' named from the client name and month on the 提供サービス_実績フォロー form. It queries rows for that month
' and reference number and writes the first row's values into three identical form blocks spaced
' 64 rows apart. It then saves with prompts turned off, and once Excel has started, the Finally
' block always quits it and passes the application object to MRComObject.
Partial Module 帳票サービス提供証明書1複数公費3作成
    'Excel出力

    Public Sub 様式第二複数公費2()

        Dim dbcn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        Dim oBook As Microsoft.Office.Interop.Excel.Workbook 'ブック
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbooks 'ブックコレクション
        Dim oApp As Microsoft.Office.Interop.Excel.Application 'ExcelApplicationオブジェクト
        '--------------------------------------------------
        '   Excel起動
        '--------------------------------------------------
        'Excel起動
        oApp = New Microsoft.Office.Interop.Excel.Application
        ' Everything after Excel starts sits inside Try, so Excel is quit even if opening,
        ' querying or writing throws.
        Try
        '開かれているすべてのブックコレクションを取得
        oBooks = oApp.Workbooks
        'ブックを開く
        Dim sFile As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The source workbook in Documents is named from the client name and month. The same pattern
        ' names the file saved below.
        oBook = oBooks.Open(sFile, , False)

        'シートコレクションを取得
        Dim oSheets As Microsoft.Office.Interop.Excel.Sheets = oBook.Worksheets

        'シートオブジェクトにシート１を取得
        Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet = CType(oSheets.Item(1), Microsoft.Office.Interop.Excel.Worksheet)
        'Excelを非表示
        oApp.Visible = False

        'EXCELを表示しない
        oApp.Visible = False

        'ADO接続文字列設定
        dbcn = New System.Data.OleDb.OleDbConnection _
        ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        'ADO Connectionを開く
        dbcn.Open()

        ' The month goes in as a parameter, while the reference number is inserted as text via
        ' Val; non-numeric text gives 0, which matches only reference number 0.
        Dim strSQL = "SELECT * FROM 様式第二 WHERE 実施年月=?" & _
         " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)


        da = New System.Data.OleDb.OleDbDataAdapter _
            (strSQL, dbcn)
        ' OleDb parameters bind by position, not name, so this one fills the single ? placeholder
        ' for 実施年月.
        da.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)

        'データテーブル作成
        dt = New DataTable
        ' Every write below reads only dt(0), so the query must return at least one row; any
        ' further rows are ignored.
        da.Fill(dt)

        ''------------------------------------------------------------
        'DBの内容を出力
        ''------------------------------------------------------------

        '事業者_事業所番号出力
        For i As Integer = 1 To 3
            ' Each pass writes one copy of the form block at row 19 + 64*(i-1), so rows 19, 83 and
            ' 147. Each digit of the office number goes in its own cell, from column 37 in steps
            ' of 4. Positions 1 to 9 come from Left and Mid, and column 73 takes the last
            ' character, which is position 10 when the number has ten characters. A DBNull field
            ' becomes an empty string, so the cells receive empty text.
            oSheet.Cells(19 + (64 * (i - 1)), 37).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Left(dt(0).Item("請求事業者事業所番号").ToString(), 1))
            oSheet.Cells(19 + (64 * (i - 1)), 41).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString(), 2, 1))
            oSheet.Cells(19 + (64 * (i - 1)), 45).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString(), 3, 1))
            oSheet.Cells(19 + (64 * (i - 1)), 49).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString(), 4, 1))
            oSheet.Cells(19 + (64 * (i - 1)), 53).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString(), 5, 1))
            oSheet.Cells(19 + (64 * (i - 1)), 57).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString(), 6, 1))
            oSheet.Cells(19 + (64 * (i - 1)), 61).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString(), 7, 1))
            oSheet.Cells(19 + (64 * (i - 1)), 65).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString(), 8, 1))
            oSheet.Cells(19 + (64 * (i - 1)), 69).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Mid(dt(0).Item("請求事業者事業所番号").ToString(), 9, 1))
            oSheet.Cells(19 + (64 * (i - 1)), 73).Value = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString()) = True, "", Right(dt(0).Item("請求事業者事業所番号").ToString(), 1))
        Next i

        '居宅サービス計画事業所名称
        For i As Integer = 1 To 3

            oSheet.Cells(19 + (64 * (i - 1)), 96).Value = IIf(IsDBNull(dt(0).Item("居宅サービス計画事業所名称").ToString()) = True, "", dt(0).Item("居宅サービス計画事業所名称").ToString())
        Next i


        '事業者_受給開始日出力
        For i As Integer = 1 To 3
            ' Start date digits go to row 22 + 64*(i-1), so rows 22, 86 and 150. Characters at
            ' positions 2, 3, 5, 6 and 8, plus the last one, fill column pairs 19/25, 37/43 and
            ' 55/61; positions 1, 4 and 7 are not written.
            oSheet.Cells(22 + (64 * (i - 1)), 19).Value = IIf(IsDBNull(dt(0).Item("受給開始日").ToString()) = True, "", Mid(dt(0).Item("受給開始日").ToString(), 2, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 25).Value = IIf(IsDBNull(dt(0).Item("受給開始日").ToString()) = True, "", Mid(dt(0).Item("受給開始日").ToString(), 3, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 37).Value = IIf(IsDBNull(dt(0).Item("受給開始日").ToString()) = True, "", Mid(dt(0).Item("受給開始日").ToString(), 5, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 43).Value = IIf(IsDBNull(dt(0).Item("受給開始日").ToString()) = True, "", Mid(dt(0).Item("受給開始日").ToString(), 6, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 55).Value = IIf(IsDBNull(dt(0).Item("受給開始日").ToString()) = True, "", Mid(dt(0).Item("受給開始日").ToString(), 8, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 61).Value = IIf(IsDBNull(dt(0).Item("受給開始日").ToString()) = True, "", Right(dt(0).Item("受給開始日").ToString(), 1))
        Next i

        '事業者_受給中止日出力
        For i As Integer = 1 To 3
            ' The stop date uses the same character positions as the start date, placed 72 columns
            ' further right: 91/97, 109/115 and 127/133.
            oSheet.Cells(22 + (64 * (i - 1)), 91).Value = IIf(IsDBNull(dt(0).Item("受給中止日").ToString()) = True, "", Mid(dt(0).Item("受給中止日").ToString(), 2, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 97).Value = IIf(IsDBNull(dt(0).Item("受給中止日").ToString()) = True, "", Mid(dt(0).Item("受給中止日").ToString(), 3, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 109).Value = IIf(IsDBNull(dt(0).Item("受給中止日").ToString()) = True, "", Mid(dt(0).Item("受給中止日").ToString(), 5, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 115).Value = IIf(IsDBNull(dt(0).Item("受給中止日").ToString()) = True, "", Mid(dt(0).Item("受給中止日").ToString(), 6, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 127).Value = IIf(IsDBNull(dt(0).Item("受給中止日").ToString()) = True, "", Mid(dt(0).Item("受給中止日").ToString(), 8, 1))
            oSheet.Cells(22 + (64 * (i - 1)), 133).Value = IIf(IsDBNull(dt(0).Item("受給中止日").ToString()) = True, "", Right(dt(0).Item("受給中止日").ToString(), 1))
        Next i


        ' This clears only the local reference; the workbook stays open for the save below.
        oSheet = Nothing


        '上書き保存（確認メッセージを出さない）
        oApp.DisplayAlerts = False


        ' The save and close happen only when Excel's Version parses to 12 or higher; on older
        ' versions the workbook is left open until Quit.
        If CType(oApp.Version, Double) >= 12 Then
            'Excel2007以降
            Dim sSaveFile As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書1複数公費1(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' Personal and MyDocuments name the same folder, so this overwrites the file opened
            ' above, and DisplayAlerts=False suppresses the overwrite prompt.
            oApp.ActiveWorkbook.SaveAs(sSaveFile)

            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default

            ' Close(True) saves any pending changes before the workbook closes.
            oApp.ActiveWorkbook.Close(True)
        End If

        oApp.DisplayAlerts = True
        dbcn.Close()
        Finally
            ' Alerts are turned off again so Quit cannot stop on a save prompt for a workbook that
            ' is still open.
            oApp.DisplayAlerts = False
            oApp.Quit()
            MRComObject(oApp)
        End Try

    End Sub

End Module
