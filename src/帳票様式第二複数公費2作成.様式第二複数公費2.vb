' Fills the first worksheet of an existing per-recipient, per-month Excel workbook with one row of
' the 様式第二 table and saves it back under the same name. The row is chosen by the form's 実施年月 and
' 整理番号. The provider number and the two dates are split one character per cell. Every value is
' written twice, in blocks 64 rows apart. The Excel instance is created before the Try so that the
' Finally block can quit it whether filling succeeds or throws.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Module 帳票様式第二複数公費2作成


    Private Const xlExcel9795 As Integer = 43

    ''' <summary>
    ''' Reads 氏名, cbo実施年月 and txt整理番号 from 提供サービス_実績フォロー, so those controls must be filled before
    ''' the call. dt(0) needs at least one matching row; with none, the indexer throws and only the
    ''' Finally cleanup runs.
    ''' </summary>
    Public Sub 様式第二複数公費2()

        Dim ACCESS As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim dt As DataTable

        Dim エクセル As New Excel.Application
        Try
        Dim ブック As Excel.Workbook
        Dim ブックコレクション As Excel.Workbooks
        Dim シートコレクション As Excel.Sheets
        Dim シート As Excel.Worksheet

        Dim FileName As String
        Dim i As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim 認定有効期間

        ブックコレクション = エクセル.Workbooks
        ' The workbook must already exist in Documents under this recipient-and-month name, or
        ' Open fails.
        FileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        ブック = ブックコレクション.Open(FileName, , False)
        シートコレクション = ブック.Worksheets
        シート = シートコレクション(1)
        エクセル.Visible = False


        エクセル.Visible = False


        '新規のインスタンス生成
        ACCESS = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ACCESS.Open()

        ' Only 実施年月 is bound as a parameter. 整理番号 is inlined through Val, so "12abc" becomes 12
        ' and non-numeric text becomes 0.
        da = New OleDbDataAdapter("SELECT * FROM 様式第二 WHERE 実施年月=?" _
                                  & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ACCESS)
        ' OleDb binds by position, so this value fills the single "?" whatever the parameter is
        ' named.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        dt = New DataTable

        'データセット作成
        da.Fill(dt)
        ' The connection closes right after Fill; every later read comes from the in-memory dt.
        ACCESS.Close()

        ' With i = 1 and 2, each block lands on base row and base row + 64, e.g. rows 19 and 83 or
        ' rows 22 and 86.
        With シート
            '請求事業者事業所番号
            For i = 1 To 2
                ' Columns 37 to 73, 4 apart, take characters 1 to 9 and then the last character. A
                ' 10-character value "1234567890" puts "1" in column 37 and "0" in column 73.
                .Cells(19 + (64 * (i - 1)), 37) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Left(dt(0).Item("請求事業者事業所番号").ToString, 1))
                .Cells(19 + (64 * (i - 1)), 41) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 2, 1))
                .Cells(19 + (64 * (i - 1)), 45) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 3, 1))
                .Cells(19 + (64 * (i - 1)), 49) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 4, 1))
                .Cells(19 + (64 * (i - 1)), 53) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 5, 1))
                .Cells(19 + (64 * (i - 1)), 57) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 6, 1))
                .Cells(19 + (64 * (i - 1)), 61) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 7, 1))
                .Cells(19 + (64 * (i - 1)), 65) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 8, 1))
                .Cells(19 + (64 * (i - 1)), 69) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Mid(dt(0).Item("請求事業者事業所番号").ToString, 9, 1))
                .Cells(19 + (64 * (i - 1)), 73) = IIf(IsDBNull(dt(0).Item("請求事業者事業所番号").ToString), "", Right(dt(0).Item("請求事業者事業所番号").ToString, 1))
            Next

            '居宅サービス計画作成事業所名
            For i = 1 To 2
                ' The whole name goes into one cell, column 96, with no splitting.
                .Cells(19 + (64 * (i - 1)), 96) = IIf(IsDBNull(dt(0).Item("居宅サービス計画事業所名称").ToString), "", dt(0).Item("居宅サービス計画事業所名称").ToString)
            Next

            '受給開始日
            For i = 1 To 2
                ' Characters at positions 1, 4 and 7 are skipped. The pairs (2,3), (5,6) and
                ' (8,last) go to columns 19/25, 37/43 and 55/61. For "abcdefghi" that writes b, c,
                ' e, f, h, i.
                .Cells(22 + (64 * (i - 1)), 19) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Mid(dt(0).Item("受給開始日").ToString, 2, 1))
                .Cells(22 + (64 * (i - 1)), 25) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Mid(dt(0).Item("受給開始日").ToString, 3, 1))
                .Cells(22 + (64 * (i - 1)), 37) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Mid(dt(0).Item("受給開始日").ToString, 5, 1))
                .Cells(22 + (64 * (i - 1)), 43) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Mid(dt(0).Item("受給開始日").ToString, 6, 1))
                .Cells(22 + (64 * (i - 1)), 55) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Mid(dt(0).Item("受給開始日").ToString, 8, 1))
                .Cells(22 + (64 * (i - 1)), 61) = IIf(IsDBNull(dt(0).Item("受給開始日").ToString), "", Right(dt(0).Item("受給開始日").ToString, 1))
            Next

            '受給中止日
            For i = 1 To 2
                ' Uses the same character positions as 受給開始日, shifted to columns 91 to 133.
                .Cells(22 + (64 * (i - 1)), 91) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Mid(dt(0).Item("受給中止日").ToString, 2, 1))
                .Cells(22 + (64 * (i - 1)), 97) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Mid(dt(0).Item("受給中止日").ToString, 3, 1))
                .Cells(22 + (64 * (i - 1)), 109) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Mid(dt(0).Item("受給中止日").ToString, 5, 1))
                .Cells(22 + (64 * (i - 1)), 115) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Mid(dt(0).Item("受給中止日").ToString, 6, 1))
                .Cells(22 + (64 * (i - 1)), 127) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Mid(dt(0).Item("受給中止日").ToString, 8, 1))
                .Cells(22 + (64 * (i - 1)), 133) = IIf(IsDBNull(dt(0).Item("受給中止日").ToString), "", Right(dt(0).Item("受給中止日").ToString, 1))
            Next
        End With


        '保存
        エクセル.DisplayAlerts = False
        エクセル.DisplayAlerts = False
        ' Below Excel 12 the filled workbook is not saved.
        If エクセル.Version >= 12 Then
            ' The path is rebuilt exactly like FileName, so SaveAs overwrites the opened file.
            ' DisplayAlerts was set to False above, so no overwrite prompt appears. The cursor is
            ' reset only in this branch.
            Dim path As String
            '「ドキュメント」のパス
            path = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            エクセル.ActiveWorkbook.SaveAs(path + "\居宅サービス介護給付費明細書（様式第二複数公費）(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx")
            提供サービス_実績フォロー.Cursor = System.Windows.Forms.Cursors.Default
            エクセル.ActiveWorkbook.Close(True)
        End If

        エクセル.DisplayAlerts = True
        Finally
            エクセル.DisplayAlerts = False
            エクセル.Quit()
            ' Quit runs before MRComObject receives the application object, on both the success
            ' path and the exception path.
            MRComObject(エクセル)
        End Try
    End Sub

End Module
