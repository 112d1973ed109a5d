Partial Module 帳票サービス提供票作成

    ''' <summary>
    ''' Second pass over the recipient's サービス提供票 workbook that サービス提供票1 saved: writes the weekday of
    ''' each day of the month in row 14, under the day numbers of row 13, in the day columns サービス提供票3
    ''' fills, and saves the workbook back to the same file.
    ''' </summary>
    Public Sub サービス提供票2()
        'EXCEL起動
        Dim appobj As New Microsoft.Office.Interop.Excel.Application
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks = appobj.Workbooks
        Dim WORKBOOK As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供票(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        Dim wb1 As Microsoft.Office.Interop.Excel.Workbook = objBooks.Open(WORKBOOK)
        Dim sheets As Microsoft.Office.Interop.Excel.Sheets = wb1.Worksheets
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = sheets.Item(1)

        'EXCELを非表示
        appobj.Visible = False
        提供サービス_実績フォロー.Cursor = Cursors.WaitCursor

        ' Days 1 to 31 in the columns サービス提供票3 uses for the counts.
        Dim 日付列() As Integer = {15, 17, 18, 19, 20, 21, 22, 23, 24, 26, 27, 28, 30, 32, 33, 34, 35, 37, 38, 39, 41, 43, 45, 46, 47, 48, 49, 51, 52, 53, 55}
        Dim 曜日() As String = {"日", "月", "火", "水", "木", "金", "土"}
        Dim 年 As Integer = Year(提供サービス_実績フォロー.DateTimePicker1.Value)
        Dim 月 As Integer = Month(提供サービス_実績フォロー.DateTimePicker1.Value)

        '曜日
        For 日 As Integer = 1 To Date.DaysInMonth(年, 月)
            ws.Cells(14, 日付列(日 - 1)) = 曜日(Weekday(DateSerial(年, 月, 日)) - 1)
        Next

        appobj.DisplayAlerts = False

        'サービス提供票
        If appobj.Version >= 12 Then
            appobj.ActiveWorkbook.SaveAs(WORKBOOK)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            appobj.ActiveWorkbook.Close(True)
        End If

        'アラート表示のクリア
        appobj.DisplayAlerts = True
        appobj.Quit()

    End Sub

    ''' <summary>
    ''' サービス提供票別表 of the recipient and month: one row per service line of 介護記録サブ (office, service,
    ''' code, units, count, service units, unit price, cost, benefit rate, insurance, copayment), the
    ''' month's totals that サービス提供票保存 stored, the limit control by service type and the short-stay
    ''' days. Saved as Documents\サービス提供票別表(氏名_実施年月).xlsx.
    ''' </summary>
    Public Sub サービス提供票別表()

        Dim NFN As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供票別表(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
        If System.IO.File.Exists(NFN) = True Then
            Kill(NFN)
        End If

        提供サービス_実績フォロー.Cursor = Cursors.WaitCursor
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlBooks As Microsoft.Office.Interop.Excel.Workbooks = xlApp.Workbooks
        Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlBooks.Open("C:\介護給付費請求業務体験版\サービス提供票別表.xltx")
        Dim xlSheets As Microsoft.Office.Interop.Excel.Sheets = xlBook.Worksheets
        Dim wSheet1 As Microsoft.Office.Interop.Excel.Worksheet = xlSheets.Item(1)
        xlApp.Visible = False

        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス提供票 WHERE 実施年月=? AND 整理番号= " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt As New DataTable
        da.Fill(dt)

        Dim da2 As New System.Data.OleDb.OleDbDataAdapter("SELECT 介護記録サブ.*, 介護給付費単位数サービスコード.サービス内容略称 " &
                                                           "FROM 介護記録サブ LEFT JOIN 介護給付費単位数サービスコード ON 介護記録サブ.サービスコード = 介護給付費単位数サービスコード.サービスコード " &
                                                           "WHERE 介護記録サブ.実施年月=? AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード", cn)
        da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt2 As New DataTable
        da2.Fill(dt2)

        Dim da3 As New System.Data.OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        da3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dim dt3 As New DataTable
        da3.Fill(dt3)

        Dim 給付率 As Double = Val(利用者登録.txt保険給付率.Text)
        Dim 単位, 費用, 保険 As Long
        Dim 単価 As Double

        With wSheet1

            '基本情報
            .Cells(1, 2) = Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)
            .Cells(1, 4) = Microsoft.VisualBasic.Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)

            ' One row per service line from row 5: 1 office, 2 office number, 3 service, 4 code, 5 units,
            ' 6 count, 7 service units, 12 unit price, 13 cost, 14 benefit rate, 15 insurance,
            ' 16 copayment.
            For rowcnt = 0 To dt2.Rows.Count - 1
                単位 = Int(Val(dt2(rowcnt)("実績計").ToString) * Val(dt2(rowcnt)("合成単位数").ToString))
                単価 = サービス提供票保存.単位数単価(Microsoft.VisualBasic.Left(dt2(rowcnt)("サービスコード").ToString, 2))
                費用 = Int(単位 * 単価)
                保険 = Int(費用 * 給付率 / 100)
                If dt3.Rows.Count > 0 Then
                    .Cells(5 + rowcnt, 1) = dt3(0)("居宅サービス業者事業所名").ToString
                    .Cells(5 + rowcnt, 2) = dt3(0)("居宅サービス業者番号").ToString
                End If
                .Cells(5 + rowcnt, 3) = dt2(rowcnt)("サービス内容略称").ToString
                .Cells(5 + rowcnt, 4) = dt2(rowcnt)("サービスコード").ToString
                .Cells(5 + rowcnt, 5) = dt2(rowcnt)("合成単位数").ToString
                .Cells(5 + rowcnt, 6) = dt2(rowcnt)("実績計").ToString
                .Cells(5 + rowcnt, 7) = 単位
                .Cells(5 + rowcnt, 12) = 単価
                .Cells(5 + rowcnt, 13) = 費用
                .Cells(5 + rowcnt, 14) = 給付率
                .Cells(5 + rowcnt, 15) = 保険
                .Cells(5 + rowcnt, 16) = 費用 - 保険
            Next

            If dt.Rows.Count > 0 Then
                .Cells(2, 2) = dt(0)("被保険者番号").ToString
                .Cells(2, 8) = dt(0)("被保険者氏名").ToString

                '区分支給限度管理・利用者負担計算
                .Cells(24, 2) = dt(0)("区分支給限度基準額").ToString
                .Cells(25, 7) = dt(0)("サービス単位").ToString
                .Cells(25, 8) = dt(0)("種類限度超過合計").ToString
                .Cells(25, 9) = dt(0)("種類限度内合計").ToString
                .Cells(25, 10) = dt(0)("区分超過合計").ToString
                .Cells(25, 11) = dt(0)("区分限度内合計").ToString
                .Cells(25, 13) = dt(0)("費用総額合計").ToString
                .Cells(25, 15) = dt(0)("保険給付額合計").ToString
                .Cells(25, 16) = dt(0)("利用者負担保険対象合計").ToString
                .Cells(25, 17) = dt(0)("利用者負担全額負担合計").ToString

                '種類別支給限度管理 (row 28 on: service type, limit, total units, units over the limit)
                Dim 種類() As String = {"訪問介護", "訪問入浴介護", "訪問看護", "訪問リハ", "通所介護", "通所リハ", "福祉用具貸与", "短期入所生活介護",
                                        "短期入所療養介護老健", "短期入所療養介護病院等", "夜間対応型訪問介護", "認知症対応型通所介護", "認知症対応型共同生活介護"}
                For n = 0 To 種類.Length - 1
                    .Cells(28 + n, 1) = 種類(n)
                    .Cells(28 + n, 5) = dt(0)(IIf(種類(n) Like "短期入所療養介護*", "短期入所療養介護", 種類(n)) & "種類支給限度基準額").ToString
                    .Cells(28 + n, 7) = dt(0)(種類(n) & "合計単位数").ToString
                    .Cells(28 + n, 9) = dt(0)(種類(n) & "限度超過").ToString
                Next
                .Cells(28 + 種類.Length, 9) = dt(0)("種類支給限度基準超過合計").ToString

                '要介護認定期間中の短期入所利用日数
                .Cells(43, 5) = dt(0)("前月までの短期入所利用日数").ToString
            End If
        End With

        xlApp.DisplayAlerts = False

        If xlApp.Version >= 12 Then
            'xlsxで保存
            xlApp.ActiveWorkbook.SaveAs(NFN)
            提供サービス_実績フォロー.Cursor = Cursors.Default
            'エクセル終了
            xlApp.ActiveWorkbook.Close(True)
        End If

        xlApp.DisplayAlerts = True
        xlApp.Quit()

    End Sub

End Module
