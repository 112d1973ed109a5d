' Fills a service-provision certificate workbook in the user's Documents folder with one record's
' billing office number, planning office name and benefit start and stop dates, then saves it back
' to the same path. The workbook is opened from a name built from the follow-up form's 氏名 and
' cbo実施年月. The record is read from table 様式第二 over OLE DB, keyed by that year-month and the form's
' 整理番号. Each value is written twice, 64 rows apart, one character per cell. The Finally block
' quits Excel whether or not any step failed.
Partial Module 帳票サービス提供証明書1複数公費2作成
    Public Sub 様式第二複数公費2()
        Dim appExcel As Microsoft.Office.Interop.Excel.Application
        Dim objWorkbooks As Microsoft.Office.Interop.Excel.Workbooks
        Dim book As Microsoft.Office.Interop.Excel.Workbook
        Dim fileName As String
        Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets
        Dim i_cel1, i_cel2, i_cel3, i_cel4 As Integer
        Dim New_fileName As String
        Dim cnn As System.Data.OleDb.OleDbConnection
        Dim dadapter As System.Data.OleDb.OleDbDataAdapter
        Dim datable As System.Data.DataTable

        appExcel = New Microsoft.Office.Interop.Excel.Application()
        Try
        objWorkbooks = appExcel.Workbooks
        fileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ' The third argument opens the workbook writable (ReadOnly = False), which the later save
        ' depends on.
        book = objWorkbooks.Open(fileName, , False)
        xlSheets = book.Worksheets
        xlSheet = xlSheets.Item(1)

        appExcel.Visible = False

        appExcel.Visible = False

        cnn = New System.Data.OleDb.OleDbConnection _
           ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        cnn.Open()

        ' OLE DB matches "?" markers by position, so the two AddWithValue calls must stay in this
        ' order: year-month first, then reference number.
        dadapter = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=? AND 整理番号 =?", cnn)
        dadapter.SelectCommand.Parameters.AddWithValue("?", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Val turns the text into a number; text with no leading digits yields 0.
        dadapter.SelectCommand.Parameters.AddWithValue("?", Val(提供サービス_実績フォロー.txt整理番号.Text))
        datable = New DataTable
        ' Only the first returned row is used below; if no row matches, reading datable(0) throws
        ' and control goes straight to Finally.
        dadapter.Fill(datable)

        With xlSheet
            For i_cel1 = 1 To 2
                ' The row 19 + 64 * (i - 1) gives 19 and 83, so both copies of the form get the
                ' same digits. Columns step by 4 from 37 to 73, giving ten boxes that take
                ' characters 1 through 9 and the last character.
                .Cells(19 + (64 * (i_cel1 - 1)), 37).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Left(datable(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 41).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Mid(datable(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 45).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Mid(datable(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 49).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Mid(datable(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 53).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Mid(datable(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 57).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Mid(datable(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 61).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Mid(datable(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 65).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Mid(datable(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 69).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Mid(datable(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (64 * (i_cel1 - 1)), 73).Value = IIf(IsDBNull(datable(0).Item("請求事業者事業所番号").ToString), "", Right(datable(0).Item("請求事業者事業所番号").ToString, 1))
            Next
            ' The office name goes to column 96 on rows 19 and 83.
            For i_cel2 = 1 To 2
                .Cells(19 + (64 * (i_cel2 - 1)), 96).Value = IIf(IsDBNull(datable(0).Item("居宅サービス計画事業所名称").ToString), "", datable(0).Item("居宅サービス計画事業所名称").ToString)
            Next
            '受給開始日
            For i_cel3 = 1 To 2
                ' Columns 19, 25, 37, 43, 55 and 61 on rows 22 and 86 take characters 2, 3, 5, 6,
                ' 8 and the last one; characters 1, 4 and 7 are never written. For a
                ' nine-character value, the cells get characters 2, 3, 5, 6, 8 and 9.
                .Cells(22 + (64 * (i_cel3 - 1)), 19).Value = IIf(IsDBNull(datable(0).Item("受給開始日").ToString), "", Mid(datable(0).Item("受給開始日").ToString, 2, 1))
                .Cells(22 + (64 * (i_cel3 - 1)), 25).Value = IIf(IsDBNull(datable(0).Item("受給開始日").ToString), "", Mid(datable(0).Item("受給開始日").ToString, 3, 1))
                .Cells(22 + (64 * (i_cel3 - 1)), 37).Value = IIf(IsDBNull(datable(0).Item("受給開始日").ToString), "", Mid(datable(0).Item("受給開始日").ToString, 5, 1))
                .Cells(22 + (64 * (i_cel3 - 1)), 43).Value = IIf(IsDBNull(datable(0).Item("受給開始日").ToString), "", Mid(datable(0).Item("受給開始日").ToString, 6, 1))
                .Cells(22 + (64 * (i_cel3 - 1)), 55).Value = IIf(IsDBNull(datable(0).Item("受給開始日").ToString), "", Mid(datable(0).Item("受給開始日").ToString, 8, 1))
                .Cells(22 + (64 * (i_cel3 - 1)), 61).Value = IIf(IsDBNull(datable(0).Item("受給開始日").ToString), "", Right(datable(0).Item("受給開始日").ToString, 1))
            Next
            '受給中止日
            For i_cel4 = 1 To 2
                ' Uses the same character positions as the start date, shifted to columns 91
                ' through 133 on the same rows.
                .Cells(22 + (64 * (i_cel4 - 1)), 91).Value = IIf(IsDBNull(datable(0).Item("受給中止日").ToString), "", Mid(datable(0).Item("受給中止日").ToString, 2, 1))
                .Cells(22 + (64 * (i_cel4 - 1)), 97).Value = IIf(IsDBNull(datable(0).Item("受給中止日").ToString), "", Mid(datable(0).Item("受給中止日").ToString, 3, 1))
                .Cells(22 + (64 * (i_cel4 - 1)), 109).Value = IIf(IsDBNull(datable(0).Item("受給中止日").ToString), "", Mid(datable(0).Item("受給中止日").ToString, 5, 1))
                .Cells(22 + (64 * (i_cel4 - 1)), 115).Value = IIf(IsDBNull(datable(0).Item("受給中止日").ToString), "", Mid(datable(0).Item("受給中止日").ToString, 6, 1))
                .Cells(22 + (64 * (i_cel4 - 1)), 127).Value = IIf(IsDBNull(datable(0).Item("受給中止日").ToString), "", Mid(datable(0).Item("受給中止日").ToString, 8, 1))
                .Cells(22 + (64 * (i_cel4 - 1)), 133).Value = IIf(IsDBNull(datable(0).Item("受給中止日").ToString), "", Right(datable(0).Item("受給中止日").ToString, 1))
            Next
        End With


        ' Suppresses the overwrite prompt that SaveAs would raise, because the target path is the
        ' file already open.
        appExcel.DisplayAlerts = False
        ' The save happens only on Excel 12 and later, which write .xlsx. Otherwise the workbook
        ' is left unsaved, and Quit in Finally discards the edits because alerts are off.
        If appExcel.Version >= 12 Then
            New_fileName = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\サービス提供証明書1複数公費(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the book opened above, the only workbook in this hidden instance.
            appExcel.ActiveWorkbook.SaveAs(New_fileName)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            appExcel.ActiveWorkbook.Close(True)
        End If

        appExcel.DisplayAlerts = True
        cnn.Close()
        Finally
            ' Turning alerts off again keeps Quit from stopping on a save prompt when an exception
            ' skipped the save.
            appExcel.DisplayAlerts = False
            appExcel.Quit()
            MRComObject(appExcel)
        End Try
    End Sub
End Module
