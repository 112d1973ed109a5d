' Fills the first worksheet of a workbook named after a person and a month, kept in the user's
' Documents folder, with service lines and day-by-day planned and actual counts read from a Jet
' database, then saves the workbook over the same file. サービス提供票3 starts a hidden Excel instance,
' opens the workbook and runs the month's queries for whichever of the two radio-button modes is
' checked. It then writes the cells. 行ごとの記録 reorders the per-day records so that record n belongs
' to service line n. The workbook must already exist under the expected name. The form
' 提供サービス_実績フォロー supplies the name, month and 整理番号 that choose both the file and the data.
Partial Module 帳票サービス提供票作成
    ''' <summary>
    ''' Takes every input from the form's current state. 氏名 and cbo実施年月 build the file name, cbo実施年月
    ''' and txt整理番号 filter each query, and the two radio buttons choose which block writes the
    ''' sheet. Nothing is returned; the result is the saved workbook. Each mode block tests its own
    ''' button, so if both were checked, the care block would run second and write over the same
    ''' sheet rows.
    ''' </summary>
    Public Sub サービス提供票3()
        '*------------------------------------------------------------------------------*
        '*　処理概要　：　通番毎のエクセルシートを開く                                　    　     *
        '*------------------------------------------------------------------------------*
        'EXCEL起動
        Dim appobj As New Microsoft.Office.Interop.Excel.Application
        ' This outer Try pairs with the Finally that quits Excel and releases appobj, so the
        ' hidden instance is shut down even when opening the file, querying or writing cells
        ' throws.
        Try
        Dim objBooks As Microsoft.Office.Interop.Excel.Workbooks = appobj.Workbooks
        ' The file name is サービス提供票( + 氏名 text + _ + month text + ).xlsx in the Documents folder.
        ' For a name "A" and month text "M" that is サービス提供票(A_M).xlsx.
        Dim WORKBOOK As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供票(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"

        ' Open throws if no file exists at that path. The outer Finally still quits Excel in that
        ' case.
        Dim wb1 As Microsoft.Office.Interop.Excel.Workbook =
               objBooks.Open(WORKBOOK)

        '対象シートを設定

        Dim sheets As Microsoft.Office.Interop.Excel.Sheets = wb1.Worksheets
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet
        ' Only the first worksheet is written; any other sheets in the workbook are left as they
        ' are.
        ws = sheets.Item(1)

        'EXCELを非表示
        appobj.Visible = False
        提供サービス_実績フォロー.Cursor = Cursors.WaitCursor

        ' The connection uses the Jet 4.0 OLE DB provider, which exists only as a 32-bit provider,
        ' so the process has to run as 32-bit for Open to succeed.
        Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da As System.Data.OleDb.OleDbDataAdapter
        'Open

        Dim dt As System.Data.DataTable

        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

        cn.Open()
        ' The inner Try starts right after Open, so its Finally disposes the connection on every
        ' path out, including a failure while filling tables or writing cells.
        Try

        ' 実施年月 goes in as a parameter, while 整理番号 is pasted into the SQL text through Val. Val
        ' reads the leading number of the text: "12" gives 12, "12a" gives 12 and an empty box
        ' gives 0. The later queries build 整理番号 the same way.
        da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM サービス提供票 WHERE 実施年月=? AND 整理番号= " & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
        ' OLE DB binds parameters by position, not by name, so this one value fills the single ?
        ' in the text and the name only labels it. Each later query has exactly one ? and adds
        ' exactly one value for the same reason.
        da.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        ' Fill leaves the table with zero rows when nothing matches; an empty result does not
        ' throw.
        dt = New DataTable()
        da.Fill(dt)

        '共通項目テーブルからデータを取得
        Dim da2 As System.Data.OleDb.OleDbDataAdapter
        Dim da2_2 As System.Data.OleDb.OleDbDataAdapter
        Dim dt2 As System.Data.DataTable
        Dim dt2_2 As System.Data.DataTable
        ' rowcnt walks the service lines in dt2_2, and rowcnt2 walks the day records in dt2 after
        ' 行ごとの記録 has reordered them. Both tables then have the same row count, so both loops cover
        ' the same sheet rows.
        Dim rowcnt As Integer
        Dim rowcnt2 As Integer

        ' Each .Cells(row, column) assignment below goes to ws and sets the cell's value through
        ' the Range default property. Rows and columns are 1-based.
        With ws

            '予防給付モード
            If 提供サービス_実績フォロー.rdb予防給付.Checked = True Then
                'mdbの接続オブジェクト生成
                da2 = New System.Data.OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.計1, 介護記録マスタ.計2, 介護記録マスタ.計3, 介護記録マスタ.計4, 介護記録マスタ.計5, " &
                                                                             "介護記録マスタ.計6, 介護記録マスタ.計7, 介護記録マスタ.計8, 介護記録マスタ.計9, 介護記録マスタ.計10, " &
                                                                             "介護記録マスタ.計11, 介護記録マスタ.計12, 介護記録マスタ.計13, 介護記録マスタ.計14, 介護記録マスタ.計15, " &
                                                                             "介護記録マスタ.計16, 介護記録マスタ.計17, 介護記録マスタ.計18, 介護記録マスタ.計19, 介護記録マスタ.計20, " &
                                                                             "介護記録マスタ.計21, 介護記録マスタ.計22, 介護記録マスタ.計23, 介護記録マスタ.計24, 介護記録マスタ.計25, " &
                                                                             "介護記録マスタ.計26, 介護記録マスタ.計27, 介護記録マスタ.計28, 介護記録マスタ.計29,  介護記録マスタ.計30, 介護記録マスタ.計31, " &
                                                                             "介護記録マスタ.実1, 介護記録マスタ.実2, 介護記録マスタ.実3, 介護記録マスタ.実4, 介護記録マスタ.実5, " &
                                                                             "介護記録マスタ.実6, 介護記録マスタ.実7, 介護記録マスタ.実8, 介護記録マスタ.実9, 介護記録マスタ.実10, " &
                                                                             "介護記録マスタ.実11, 介護記録マスタ.実12, 介護記録マスタ.実13, 介護記録マスタ.実14, 介護記録マスタ.実15, " &
                                                                             "介護記録マスタ.実16, 介護記録マスタ.実17, 介護記録マスタ.実18, 介護記録マスタ.実19, 介護記録マスタ.実20, " &
                                                                             "介護記録マスタ.実21, 介護記録マスタ.実22, 介護記録マスタ.実23, 介護記録マスタ.実24, 介護記録マスタ.実25, " &
                                                                             "介護記録マスタ.実26, 介護記録マスタ.実27, 介護記録マスタ.実28,  介護記録マスタ.実29, 介護記録マスタ.実30, 介護記録マスタ.実31, " &
                                                                             "介護記録マスタ.予定計, 介護記録マスタ.整理番号, 介護記録マスタ.実施年月, 介護記録マスタ.サービスコード " &
                                                                             "FROM 介護記録マスタ " &
                                                                             "WHERE (介護記録マスタ.サービスコード Like '6%' Or 介護記録マスタ.サービスコード Like '24%' Or 介護記録マスタ.サービスコード Like '25%' Or 介護記録マスタ.サービスコード Like '26%' Or 介護記録マスタ.サービスコード Like '34%' Or 介護記録マスタ.サービスコード Like '35%' Or 介護記録マスタ.サービスコード Like '37%' Or 介護記録マスタ.サービスコード Like '39%' Or 介護記録マスタ.サービスコード Like '46%' Or 介護記録マスタ.サービスコード Like '74%' Or 介護記録マスタ.サービスコード Like '75%') " &
                                                                             "AND 介護記録マスタ.実施年月=? AND 介護記録マスタ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & "ORDER BY 介護記録マスタ.サービスコード", cn)
                ' This query keeps only service codes that start with the prefixes listed in its
                ' WHERE clause. The next query uses the same list.
                da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                ' dt2 gets one row per 介護記録マスタ record of this month and person whose code is in
                ' the listed range. Columns 計n and 実n hold the planned and actual entries for day
                ' n.
                dt2 = New DataTable
                da2.Fill(dt2)

                ' The time band is joined in Jet SQL with &, which treats a Null operand as empty
                ' text, so a record with only a start time still shows "start～". Column order
                ' matters: 行ごとの記録 reads サービスコード by position 4, the fifth selected column here.
                da2_2 = New Data.OleDb.OleDbDataAdapter("SELECT [時間帯開始] & '～' & [時間帯終了] AS 提供時間帯, 介護給付費単位数サービスコード.サービス内容略称, サービス提供事業者.居宅サービス業者事業所名, " &
                                                        "介護記録サブ.実績計, 介護記録サブ.サービスコード, 介護記録サブ.整理番号, 介護記録サブ.実施年月 " &
                                                        "FROM (共通項目 INNER JOIN サービス提供事業者 ON 共通項目.整理番号 = サービス提供事業者.整理番号) " &
                                                        "INNER JOIN (介護給付費単位数サービスコード INNER JOIN 介護記録サブ ON 介護給付費単位数サービスコード.サービスコード = 介護記録サブ.サービスコード) " &
                                                        "ON 共通項目.整理番号 = 介護記録サブ.整理番号 " &
                                                        "WHERE (介護記録サブ.サービスコード Like '6%' Or 介護記録サブ.サービスコード Like '24%' Or 介護記録サブ.サービスコード Like '25%' Or 介護記録サブ.サービスコード Like '26%' " &
                                                        "Or 介護記録サブ.サービスコード Like '34%' Or 介護記録サブ.サービスコード Like '35%' or 介護記録サブ.サービスコード Like '37%' Or 介護記録サブ.サービスコード Like '39%' Or 介護記録サブ.サービスコード Like '46%' Or 介護記録サブ.サービスコード Like '74%' Or 介護記録サブ.サービスコード Like '75%') " &
                                                        "AND 介護記録サブ.実施年月=? AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & "ORDER BY 介護記録サブ.サービスコード", cn)
                da2_2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                dt2_2 = New DataTable
                da2_2.Fill(dt2_2)

                ' Nothing is written for this mode unless both queries return rows. If there are
                ' day records but no service lines, or the reverse, the sheet keeps what the
                ' opened file already held.
                If dt2.Rows.Count > 0 Then

                    If dt2_2.Rows.Count > 0 Then

                        'その行の数だけループ
                        For rowcnt = 0 To dt2_2.Rows.Count - 1

                            '記録済みのサービスコードの時間帯を行方向に出力
                            .Cells((15 + 2 * rowcnt), 1) = IIf(IsDBNull(dt2_2(rowcnt)("提供時間帯").ToString), "", dt2_2(rowcnt)("提供時間帯").ToString)
                            ' ToString on a DBNull field returns an empty string, so a null column
                            ' arrives here as "" and IsDBNull on that string is False. The cell
                            ' gets "" either way, and the same holds for every cell write in this
                            ' method.
                            .Cells((15 + 2 * rowcnt), 3) = IIf(IsDBNull(dt2_2(rowcnt)("サービス内容略称").ToString), "", dt2_2(rowcnt)("サービス内容略称").ToString)
                            .Cells((15 + 2 * rowcnt), 9) = IIf(IsDBNull(dt2_2(rowcnt)("居宅サービス業者事業所名").ToString), "", dt2_2(rowcnt)("居宅サービス業者事業所名").ToString)
                            ' Column 56 takes the line's 実績計 on the first row of its pair only; in
                            ' this mode the second row's column 56 is not written.
                            .Cells((15 + 2 * rowcnt), 56) = IIf(IsDBNull(dt2_2(rowcnt)("実績計").ToString), "", dt2_2(rowcnt)("実績計").ToString)

                        Next

                        ' Each service line takes two sheet rows, starting at row 15: the planned
                        ' counts go in row 15 + 2n and the actual counts in row 16 + 2n. For
                        ' example, the third line (n = 2) uses rows 19 and 20. The counts of line n
                        ' are the 介護記録マスタ row of its own サービスコード.
                        dt2 = 行ごとの記録(dt2, dt2_2)
                        ' Because 行ごとの記録 returns exactly one row per service line, sheet row 15 +
                        ' 2 × rowcnt2 here is the same row that got that line's time band and
                        ' provider above.
                        For rowcnt2 = 0 To dt2.Rows.Count - 1

                            ' Day d goes to a fixed column that is not d plus a constant. Days 1
                            ' to 9 use columns 15 and 17 to 24, day 10 jumps to 26, day 13 to 30
                            ' and day 31 to 55. A record that 行ごとの記録 added as an empty row writes
                            ' "" into every day column of its line.
                            .Cells((15 + 2 * rowcnt2), 15) = IIf(IsDBNull(dt2(rowcnt2)("計1").ToString), "", dt2(rowcnt2)("計1").ToString)
                            .Cells((15 + 2 * rowcnt2), 17) = IIf(IsDBNull(dt2(rowcnt2)("計2").ToString), "", dt2(rowcnt2)("計2").ToString)
                            .Cells((15 + 2 * rowcnt2), 18) = IIf(IsDBNull(dt2(rowcnt2)("計3").ToString), "", dt2(rowcnt2)("計3").ToString)
                            .Cells((15 + 2 * rowcnt2), 19) = IIf(IsDBNull(dt2(rowcnt2)("計4").ToString), "", dt2(rowcnt2)("計4").ToString)
                            .Cells((15 + 2 * rowcnt2), 20) = IIf(IsDBNull(dt2(rowcnt2)("計5").ToString), "", dt2(rowcnt2)("計5").ToString)
                            .Cells((15 + 2 * rowcnt2), 21) = IIf(IsDBNull(dt2(rowcnt2)("計6").ToString), "", dt2(rowcnt2)("計6").ToString)
                            .Cells((15 + 2 * rowcnt2), 22) = IIf(IsDBNull(dt2(rowcnt2)("計7").ToString), "", dt2(rowcnt2)("計7").ToString)
                            .Cells((15 + 2 * rowcnt2), 23) = IIf(IsDBNull(dt2(rowcnt2)("計8").ToString), "", dt2(rowcnt2)("計8").ToString)
                            .Cells((15 + 2 * rowcnt2), 24) = IIf(IsDBNull(dt2(rowcnt2)("計9").ToString), "", dt2(rowcnt2)("計9").ToString)
                            .Cells((15 + 2 * rowcnt2), 26) = IIf(IsDBNull(dt2(rowcnt2)("計10").ToString), "", dt2(rowcnt2)("計10").ToString)
                            .Cells((15 + 2 * rowcnt2), 27) = IIf(IsDBNull(dt2(rowcnt2)("計11").ToString), "", dt2(rowcnt2)("計11").ToString)
                            .Cells((15 + 2 * rowcnt2), 28) = IIf(IsDBNull(dt2(rowcnt2)("計12").ToString), "", dt2(rowcnt2)("計12").ToString)
                            .Cells((15 + 2 * rowcnt2), 30) = IIf(IsDBNull(dt2(rowcnt2)("計13").ToString), "", dt2(rowcnt2)("計13").ToString)
                            .Cells((15 + 2 * rowcnt2), 32) = IIf(IsDBNull(dt2(rowcnt2)("計14").ToString), "", dt2(rowcnt2)("計14").ToString)
                            .Cells((15 + 2 * rowcnt2), 33) = IIf(IsDBNull(dt2(rowcnt2)("計15").ToString), "", dt2(rowcnt2)("計15").ToString)
                            .Cells((15 + 2 * rowcnt2), 34) = IIf(IsDBNull(dt2(rowcnt2)("計16").ToString), "", dt2(rowcnt2)("計16").ToString)
                            .Cells((15 + 2 * rowcnt2), 35) = IIf(IsDBNull(dt2(rowcnt2)("計17").ToString), "", dt2(rowcnt2)("計17").ToString)
                            .Cells((15 + 2 * rowcnt2), 37) = IIf(IsDBNull(dt2(rowcnt2)("計18").ToString), "", dt2(rowcnt2)("計18").ToString)
                            .Cells((15 + 2 * rowcnt2), 38) = IIf(IsDBNull(dt2(rowcnt2)("計19").ToString), "", dt2(rowcnt2)("計19").ToString)
                            .Cells((15 + 2 * rowcnt2), 39) = IIf(IsDBNull(dt2(rowcnt2)("計20").ToString), "", dt2(rowcnt2)("計20").ToString)
                            .Cells((15 + 2 * rowcnt2), 41) = IIf(IsDBNull(dt2(rowcnt2)("計21").ToString), "", dt2(rowcnt2)("計21").ToString)
                            .Cells((15 + 2 * rowcnt2), 43) = IIf(IsDBNull(dt2(rowcnt2)("計22").ToString), "", dt2(rowcnt2)("計22").ToString)
                            .Cells((15 + 2 * rowcnt2), 45) = IIf(IsDBNull(dt2(rowcnt2)("計23").ToString), "", dt2(rowcnt2)("計23").ToString)
                            .Cells((15 + 2 * rowcnt2), 46) = IIf(IsDBNull(dt2(rowcnt2)("計24").ToString), "", dt2(rowcnt2)("計24").ToString)
                            .Cells((15 + 2 * rowcnt2), 47) = IIf(IsDBNull(dt2(rowcnt2)("計25").ToString), "", dt2(rowcnt2)("計25").ToString)
                            .Cells((15 + 2 * rowcnt2), 48) = IIf(IsDBNull(dt2(rowcnt2)("計26").ToString), "", dt2(rowcnt2)("計26").ToString)
                            .Cells((15 + 2 * rowcnt2), 49) = IIf(IsDBNull(dt2(rowcnt2)("計27").ToString), "", dt2(rowcnt2)("計27").ToString)
                            .Cells((15 + 2 * rowcnt2), 51) = IIf(IsDBNull(dt2(rowcnt2)("計28").ToString), "", dt2(rowcnt2)("計28").ToString)
                            .Cells((15 + 2 * rowcnt2), 52) = IIf(IsDBNull(dt2(rowcnt2)("計29").ToString), "", dt2(rowcnt2)("計29").ToString)
                            .Cells((15 + 2 * rowcnt2), 53) = IIf(IsDBNull(dt2(rowcnt2)("計30").ToString), "", dt2(rowcnt2)("計30").ToString)
                            ' Day 31 is written for every month. The cell shows whatever 計31
                            ' holds, or "" when it is null.
                            .Cells((15 + 2 * rowcnt2), 55) = IIf(IsDBNull(dt2(rowcnt2)("計31").ToString), "", dt2(rowcnt2)("計31").ToString)
                            ' The actual row uses the same column map one sheet row lower. 実1 goes
                            ' to row 16 + 2n, column 15, so for n = 2 it lands in row 20, column
                            ' 15.
                            .Cells((16 + 2 * rowcnt2), 15) = IIf(IsDBNull(dt2(rowcnt2)("実1").ToString), "", dt2(rowcnt2)("実1").ToString)
                            .Cells((16 + 2 * rowcnt2), 17) = IIf(IsDBNull(dt2(rowcnt2)("実2").ToString), "", dt2(rowcnt2)("実2").ToString)
                            .Cells((16 + 2 * rowcnt2), 18) = IIf(IsDBNull(dt2(rowcnt2)("実3").ToString), "", dt2(rowcnt2)("実3").ToString)
                            .Cells((16 + 2 * rowcnt2), 19) = IIf(IsDBNull(dt2(rowcnt2)("実4").ToString), "", dt2(rowcnt2)("実4").ToString)
                            .Cells((16 + 2 * rowcnt2), 20) = IIf(IsDBNull(dt2(rowcnt2)("実5").ToString), "", dt2(rowcnt2)("実5").ToString)
                            .Cells((16 + 2 * rowcnt2), 21) = IIf(IsDBNull(dt2(rowcnt2)("実6").ToString), "", dt2(rowcnt2)("実6").ToString)
                            .Cells((16 + 2 * rowcnt2), 22) = IIf(IsDBNull(dt2(rowcnt2)("実7").ToString), "", dt2(rowcnt2)("実7").ToString)
                            .Cells((16 + 2 * rowcnt2), 23) = IIf(IsDBNull(dt2(rowcnt2)("実8").ToString), "", dt2(rowcnt2)("実8").ToString)
                            .Cells((16 + 2 * rowcnt2), 24) = IIf(IsDBNull(dt2(rowcnt2)("実9").ToString), "", dt2(rowcnt2)("実9").ToString)
                            .Cells((16 + 2 * rowcnt2), 26) = IIf(IsDBNull(dt2(rowcnt2)("実10").ToString), "", dt2(rowcnt2)("実10").ToString)
                            .Cells((16 + 2 * rowcnt2), 27) = IIf(IsDBNull(dt2(rowcnt2)("実11").ToString), "", dt2(rowcnt2)("実11").ToString)
                            .Cells((16 + 2 * rowcnt2), 28) = IIf(IsDBNull(dt2(rowcnt2)("実12").ToString), "", dt2(rowcnt2)("実12").ToString)
                            .Cells((16 + 2 * rowcnt2), 30) = IIf(IsDBNull(dt2(rowcnt2)("実13").ToString), "", dt2(rowcnt2)("実13").ToString)
                            .Cells((16 + 2 * rowcnt2), 32) = IIf(IsDBNull(dt2(rowcnt2)("実14").ToString), "", dt2(rowcnt2)("実14").ToString)
                            .Cells((16 + 2 * rowcnt2), 33) = IIf(IsDBNull(dt2(rowcnt2)("実15").ToString), "", dt2(rowcnt2)("実15").ToString)
                            .Cells((16 + 2 * rowcnt2), 34) = IIf(IsDBNull(dt2(rowcnt2)("実16").ToString), "", dt2(rowcnt2)("実16").ToString)
                            .Cells((16 + 2 * rowcnt2), 35) = IIf(IsDBNull(dt2(rowcnt2)("実17").ToString), "", dt2(rowcnt2)("実17").ToString)
                            .Cells((16 + 2 * rowcnt2), 37) = IIf(IsDBNull(dt2(rowcnt2)("実18").ToString), "", dt2(rowcnt2)("実18").ToString)
                            .Cells((16 + 2 * rowcnt2), 38) = IIf(IsDBNull(dt2(rowcnt2)("実19").ToString), "", dt2(rowcnt2)("実19").ToString)
                            .Cells((16 + 2 * rowcnt2), 39) = IIf(IsDBNull(dt2(rowcnt2)("実20").ToString), "", dt2(rowcnt2)("実20").ToString)
                            .Cells((16 + 2 * rowcnt2), 41) = IIf(IsDBNull(dt2(rowcnt2)("実21").ToString), "", dt2(rowcnt2)("実21").ToString)
                            .Cells((16 + 2 * rowcnt2), 43) = IIf(IsDBNull(dt2(rowcnt2)("実22").ToString), "", dt2(rowcnt2)("実22").ToString)
                            .Cells((16 + 2 * rowcnt2), 45) = IIf(IsDBNull(dt2(rowcnt2)("実23").ToString), "", dt2(rowcnt2)("実23").ToString)
                            .Cells((16 + 2 * rowcnt2), 46) = IIf(IsDBNull(dt2(rowcnt2)("実24").ToString), "", dt2(rowcnt2)("実24").ToString)
                            .Cells((16 + 2 * rowcnt2), 47) = IIf(IsDBNull(dt2(rowcnt2)("実25").ToString), "", dt2(rowcnt2)("実25").ToString)
                            .Cells((16 + 2 * rowcnt2), 48) = IIf(IsDBNull(dt2(rowcnt2)("実26").ToString), "", dt2(rowcnt2)("実26").ToString)
                            .Cells((16 + 2 * rowcnt2), 49) = IIf(IsDBNull(dt2(rowcnt2)("実27").ToString), "", dt2(rowcnt2)("実27").ToString)
                            .Cells((16 + 2 * rowcnt2), 51) = IIf(IsDBNull(dt2(rowcnt2)("実28").ToString), "", dt2(rowcnt2)("実28").ToString)
                            .Cells((16 + 2 * rowcnt2), 52) = IIf(IsDBNull(dt2(rowcnt2)("実29").ToString), "", dt2(rowcnt2)("実29").ToString)
                            .Cells((16 + 2 * rowcnt2), 53) = IIf(IsDBNull(dt2(rowcnt2)("実30").ToString), "", dt2(rowcnt2)("実30").ToString)
                            ' Rows below the last pair are not cleared. If the opened file already
                            ' holds more lines from an earlier save, those rows keep their old
                            ' values.
                            .Cells((16 + 2 * rowcnt2), 55) = IIf(IsDBNull(dt2(rowcnt2)("実31").ToString), "", dt2(rowcnt2)("実31").ToString)
                        Next
                    End If
                End If

            End If

            ' Unlike the block above, these queries have no service-code prefix filter. Every
            ' 介護記録マスタ and 介護記録サブ record of this month and person becomes a line.
            If 提供サービス_実績フォロー.rdb介護給付.Checked = True Then
                'mdbの接続オブジェクト生成
                da2 = New System.Data.OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.計1, 介護記録マスタ.計2, 介護記録マスタ.計3, 介護記録マスタ.計4, 介護記録マスタ.計5, " &
                                                                             "介護記録マスタ.計6, 介護記録マスタ.計7, 介護記録マスタ.計8, 介護記録マスタ.計9, 介護記録マスタ.計10, " &
                                                                             "介護記録マスタ.計11, 介護記録マスタ.計12, 介護記録マスタ.計13, 介護記録マスタ.計14, 介護記録マスタ.計15, " &
                                                                             "介護記録マスタ.計16, 介護記録マスタ.計17, 介護記録マスタ.計18, 介護記録マスタ.計19, 介護記録マスタ.計20, " &
                                                                             "介護記録マスタ.計21, 介護記録マスタ.計22, 介護記録マスタ.計23, 介護記録マスタ.計24, 介護記録マスタ.計25, " &
                                                                             "介護記録マスタ.計26, 介護記録マスタ.計27, 介護記録マスタ.計28, 介護記録マスタ.計29, 介護記録マスタ.計30, 介護記録マスタ.計31, " &
                                                                             "介護記録マスタ.実1, 介護記録マスタ.実2, 介護記録マスタ.実3, 介護記録マスタ.実4, 介護記録マスタ.実5, " &
                                                                             "介護記録マスタ.実6, 介護記録マスタ.実7, 介護記録マスタ.実8, 介護記録マスタ.実9, 介護記録マスタ.実10, " &
                                                                             "介護記録マスタ.実11, 介護記録マスタ.実12, 介護記録マスタ.実13,  介護記録マスタ.実14, 介護記録マスタ.実15, " &
                                                                             "介護記録マスタ.実16, 介護記録マスタ.実17, 介護記録マスタ.実18, 介護記録マスタ.実19, 介護記録マスタ.実20, " &
                                                                             "介護記録マスタ.実21, 介護記録マスタ.実22, 介護記録マスタ.実23, 介護記録マスタ.実24, 介護記録マスタ.実25, " &
                                                                             "介護記録マスタ.実26, 介護記録マスタ.実27, 介護記録マスタ.実28, 介護記録マスタ.実29, 介護記録マスタ.実30, 介護記録マスタ.実31, " &
                                                                             "介護記録マスタ.予定計, 介護記録マスタ.整理番号, 介護記録マスタ.実施年月, 介護記録マスタ.サービスコード " &
                                                                             "FROM 介護記録マスタ " &
                                                                             "WHERE 介護記録マスタ.実施年月=? AND 介護記録マスタ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録マスタ.サービスコード;", cn)
                da2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)

                dt2 = New DataTable
                da2.Fill(dt2)

                ' Here the time band is joined with + instead of &. In Jet SQL, + propagates Null,
                ' so if either time is null the whole 提供時間帯 is null and the cell gets "" rather
                ' than a partial band. 行ごとの記録 again reads サービスコード at position 4.
                da2_2 = New Data.OleDb.OleDbDataAdapter("SELECT ([時間帯開始] + '～' + [時間帯終了]) AS 提供時間帯, 介護給付費単位数サービスコード.サービス内容略称, サービス提供事業者.居宅サービス業者事業所名, " &
                                                        "介護記録サブ.実績計, 介護記録サブ.サービスコード, 介護記録サブ.整理番号, 介護記録サブ.実施年月 " &
                                                        "FROM (共通項目 INNER JOIN サービス提供事業者 ON 共通項目.整理番号 = サービス提供事業者.整理番号) " &
                                                        "INNER JOIN (介護給付費単位数サービスコード INNER JOIN 介護記録サブ ON 介護給付費単位数サービスコード.サービスコード = 介護記録サブ.サービスコード) " &
                                                        "ON 共通項目.整理番号 = 介護記録サブ.整理番号 " &
                                                        "WHERE 介護記録サブ.実施年月=? AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード;", cn)
                da2_2.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                dt2_2 = New DataTable
                da2_2.Fill(dt2_2)


                ' Same guard as the preventive block: both tables must have rows before any cell
                ' is touched.
                If dt2.Rows.Count > 0 Then

                    If dt2_2.Rows.Count > 0 Then

                        'その行の数だけループ
                        For rowcnt = 0 To dt2_2.Rows.Count - 1

                            '記録済みのサービスコードの時間帯を行方向に出力
                            .Cells((15 + 2 * rowcnt), 1) = IIf(IsDBNull(dt2_2(rowcnt)("提供時間帯").ToString), "", dt2_2(rowcnt)("提供時間帯").ToString)
                            .Cells((15 + 2 * rowcnt), 3) = IIf(IsDBNull(dt2_2(rowcnt)("サービス内容略称").ToString), "", dt2_2(rowcnt)("サービス内容略称").ToString)
                            .Cells((15 + 2 * rowcnt), 9) = IIf(IsDBNull(dt2_2(rowcnt)("居宅サービス業者事業所名").ToString), "", dt2_2(rowcnt)("居宅サービス業者事業所名").ToString)
                            .Cells((15 + 2 * rowcnt), 56) = IIf(IsDBNull(dt2_2(rowcnt)("実績計").ToString), "", dt2_2(rowcnt)("実績計").ToString)
                            ' In this mode 実績計 is written to both rows of the pair, so column 56
                            ' shows the same total on the planned row and the actual row.
                            .Cells((16 + 2 * rowcnt), 56) = IIf(IsDBNull(dt2_2(rowcnt)("実績計").ToString), "", dt2_2(rowcnt)("実績計").ToString)

                        Next

                        ' Same row pairing and day-to-column layout as the preventive block.
                        dt2 = 行ごとの記録(dt2, dt2_2)
                        For rowcnt2 = 0 To dt2.Rows.Count - 1

                            ' The column list matches the preventive block exactly. A change to
                            ' the template's day columns has to be made in both blocks to keep the
                            ' two modes in step.
                            .Cells((15 + 2 * rowcnt2), 15) = IIf(IsDBNull(dt2(rowcnt2)("計1").ToString), "", dt2(rowcnt2)("計1").ToString)
                            .Cells((15 + 2 * rowcnt2), 17) = IIf(IsDBNull(dt2(rowcnt2)("計2").ToString), "", dt2(rowcnt2)("計2").ToString)
                            .Cells((15 + 2 * rowcnt2), 18) = IIf(IsDBNull(dt2(rowcnt2)("計3").ToString), "", dt2(rowcnt2)("計3").ToString)
                            .Cells((15 + 2 * rowcnt2), 19) = IIf(IsDBNull(dt2(rowcnt2)("計4").ToString), "", dt2(rowcnt2)("計4").ToString)
                            .Cells((15 + 2 * rowcnt2), 20) = IIf(IsDBNull(dt2(rowcnt2)("計5").ToString), "", dt2(rowcnt2)("計5").ToString)
                            .Cells((15 + 2 * rowcnt2), 21) = IIf(IsDBNull(dt2(rowcnt2)("計6").ToString), "", dt2(rowcnt2)("計6").ToString)
                            .Cells((15 + 2 * rowcnt2), 22) = IIf(IsDBNull(dt2(rowcnt2)("計7").ToString), "", dt2(rowcnt2)("計7").ToString)
                            .Cells((15 + 2 * rowcnt2), 23) = IIf(IsDBNull(dt2(rowcnt2)("計8").ToString), "", dt2(rowcnt2)("計8").ToString)
                            .Cells((15 + 2 * rowcnt2), 24) = IIf(IsDBNull(dt2(rowcnt2)("計9").ToString), "", dt2(rowcnt2)("計9").ToString)
                            .Cells((15 + 2 * rowcnt2), 26) = IIf(IsDBNull(dt2(rowcnt2)("計10").ToString), "", dt2(rowcnt2)("計10").ToString)
                            .Cells((15 + 2 * rowcnt2), 27) = IIf(IsDBNull(dt2(rowcnt2)("計11").ToString), "", dt2(rowcnt2)("計11").ToString)
                            .Cells((15 + 2 * rowcnt2), 28) = IIf(IsDBNull(dt2(rowcnt2)("計12").ToString), "", dt2(rowcnt2)("計12").ToString)
                            .Cells((15 + 2 * rowcnt2), 30) = IIf(IsDBNull(dt2(rowcnt2)("計13").ToString), "", dt2(rowcnt2)("計13").ToString)
                            .Cells((15 + 2 * rowcnt2), 32) = IIf(IsDBNull(dt2(rowcnt2)("計14").ToString), "", dt2(rowcnt2)("計14").ToString)
                            .Cells((15 + 2 * rowcnt2), 33) = IIf(IsDBNull(dt2(rowcnt2)("計15").ToString), "", dt2(rowcnt2)("計15").ToString)
                            .Cells((15 + 2 * rowcnt2), 34) = IIf(IsDBNull(dt2(rowcnt2)("計16").ToString), "", dt2(rowcnt2)("計16").ToString)
                            .Cells((15 + 2 * rowcnt2), 35) = IIf(IsDBNull(dt2(rowcnt2)("計17").ToString), "", dt2(rowcnt2)("計17").ToString)
                            .Cells((15 + 2 * rowcnt2), 37) = IIf(IsDBNull(dt2(rowcnt2)("計18").ToString), "", dt2(rowcnt2)("計18").ToString)
                            .Cells((15 + 2 * rowcnt2), 38) = IIf(IsDBNull(dt2(rowcnt2)("計19").ToString), "", dt2(rowcnt2)("計19").ToString)
                            .Cells((15 + 2 * rowcnt2), 39) = IIf(IsDBNull(dt2(rowcnt2)("計20").ToString), "", dt2(rowcnt2)("計20").ToString)
                            .Cells((15 + 2 * rowcnt2), 41) = IIf(IsDBNull(dt2(rowcnt2)("計21").ToString), "", dt2(rowcnt2)("計21").ToString)
                            .Cells((15 + 2 * rowcnt2), 43) = IIf(IsDBNull(dt2(rowcnt2)("計22").ToString), "", dt2(rowcnt2)("計22").ToString)
                            .Cells((15 + 2 * rowcnt2), 45) = IIf(IsDBNull(dt2(rowcnt2)("計23").ToString), "", dt2(rowcnt2)("計23").ToString)
                            .Cells((15 + 2 * rowcnt2), 46) = IIf(IsDBNull(dt2(rowcnt2)("計24").ToString), "", dt2(rowcnt2)("計24").ToString)
                            .Cells((15 + 2 * rowcnt2), 47) = IIf(IsDBNull(dt2(rowcnt2)("計25").ToString), "", dt2(rowcnt2)("計25").ToString)
                            .Cells((15 + 2 * rowcnt2), 48) = IIf(IsDBNull(dt2(rowcnt2)("計26").ToString), "", dt2(rowcnt2)("計26").ToString)
                            .Cells((15 + 2 * rowcnt2), 49) = IIf(IsDBNull(dt2(rowcnt2)("計27").ToString), "", dt2(rowcnt2)("計27").ToString)
                            .Cells((15 + 2 * rowcnt2), 51) = IIf(IsDBNull(dt2(rowcnt2)("計28").ToString), "", dt2(rowcnt2)("計28").ToString)
                            .Cells((15 + 2 * rowcnt2), 52) = IIf(IsDBNull(dt2(rowcnt2)("計29").ToString), "", dt2(rowcnt2)("計29").ToString)
                            .Cells((15 + 2 * rowcnt2), 53) = IIf(IsDBNull(dt2(rowcnt2)("計30").ToString), "", dt2(rowcnt2)("計30").ToString)
                            .Cells((15 + 2 * rowcnt2), 55) = IIf(IsDBNull(dt2(rowcnt2)("計31").ToString), "", dt2(rowcnt2)("計31").ToString)
                            .Cells((16 + 2 * rowcnt2), 15) = IIf(IsDBNull(dt2(rowcnt2)("実1").ToString), "", dt2(rowcnt2)("実1").ToString)
                            .Cells((16 + 2 * rowcnt2), 17) = IIf(IsDBNull(dt2(rowcnt2)("実2").ToString), "", dt2(rowcnt2)("実2").ToString)
                            .Cells((16 + 2 * rowcnt2), 18) = IIf(IsDBNull(dt2(rowcnt2)("実3").ToString), "", dt2(rowcnt2)("実3").ToString)
                            .Cells((16 + 2 * rowcnt2), 19) = IIf(IsDBNull(dt2(rowcnt2)("実4").ToString), "", dt2(rowcnt2)("実4").ToString)
                            .Cells((16 + 2 * rowcnt2), 20) = IIf(IsDBNull(dt2(rowcnt2)("実5").ToString), "", dt2(rowcnt2)("実5").ToString)
                            .Cells((16 + 2 * rowcnt2), 21) = IIf(IsDBNull(dt2(rowcnt2)("実6").ToString), "", dt2(rowcnt2)("実6").ToString)
                            .Cells((16 + 2 * rowcnt2), 22) = IIf(IsDBNull(dt2(rowcnt2)("実7").ToString), "", dt2(rowcnt2)("実7").ToString)
                            .Cells((16 + 2 * rowcnt2), 23) = IIf(IsDBNull(dt2(rowcnt2)("実8").ToString), "", dt2(rowcnt2)("実8").ToString)
                            .Cells((16 + 2 * rowcnt2), 24) = IIf(IsDBNull(dt2(rowcnt2)("実9").ToString), "", dt2(rowcnt2)("実9").ToString)
                            .Cells((16 + 2 * rowcnt2), 26) = IIf(IsDBNull(dt2(rowcnt2)("実10").ToString), "", dt2(rowcnt2)("実10").ToString)
                            .Cells((16 + 2 * rowcnt2), 27) = IIf(IsDBNull(dt2(rowcnt2)("実11").ToString), "", dt2(rowcnt2)("実11").ToString)
                            .Cells((16 + 2 * rowcnt2), 28) = IIf(IsDBNull(dt2(rowcnt2)("実12").ToString), "", dt2(rowcnt2)("実12").ToString)
                            .Cells((16 + 2 * rowcnt2), 30) = IIf(IsDBNull(dt2(rowcnt2)("実13").ToString), "", dt2(rowcnt2)("実13").ToString)
                            .Cells((16 + 2 * rowcnt2), 32) = IIf(IsDBNull(dt2(rowcnt2)("実14").ToString), "", dt2(rowcnt2)("実14").ToString)
                            .Cells((16 + 2 * rowcnt2), 33) = IIf(IsDBNull(dt2(rowcnt2)("実15").ToString), "", dt2(rowcnt2)("実15").ToString)
                            .Cells((16 + 2 * rowcnt2), 34) = IIf(IsDBNull(dt2(rowcnt2)("実16").ToString), "", dt2(rowcnt2)("実16").ToString)
                            .Cells((16 + 2 * rowcnt2), 35) = IIf(IsDBNull(dt2(rowcnt2)("実17").ToString), "", dt2(rowcnt2)("実17").ToString)
                            .Cells((16 + 2 * rowcnt2), 37) = IIf(IsDBNull(dt2(rowcnt2)("実18").ToString), "", dt2(rowcnt2)("実18").ToString)
                            .Cells((16 + 2 * rowcnt2), 38) = IIf(IsDBNull(dt2(rowcnt2)("実19").ToString), "", dt2(rowcnt2)("実19").ToString)
                            .Cells((16 + 2 * rowcnt2), 39) = IIf(IsDBNull(dt2(rowcnt2)("実20").ToString), "", dt2(rowcnt2)("実20").ToString)
                            .Cells((16 + 2 * rowcnt2), 41) = IIf(IsDBNull(dt2(rowcnt2)("実21").ToString), "", dt2(rowcnt2)("実21").ToString)
                            .Cells((16 + 2 * rowcnt2), 43) = IIf(IsDBNull(dt2(rowcnt2)("実22").ToString), "", dt2(rowcnt2)("実22").ToString)
                            .Cells((16 + 2 * rowcnt2), 45) = IIf(IsDBNull(dt2(rowcnt2)("実23").ToString), "", dt2(rowcnt2)("実23").ToString)
                            .Cells((16 + 2 * rowcnt2), 46) = IIf(IsDBNull(dt2(rowcnt2)("実24").ToString), "", dt2(rowcnt2)("実24").ToString)
                            .Cells((16 + 2 * rowcnt2), 47) = IIf(IsDBNull(dt2(rowcnt2)("実25").ToString), "", dt2(rowcnt2)("実25").ToString)
                            .Cells((16 + 2 * rowcnt2), 48) = IIf(IsDBNull(dt2(rowcnt2)("実26").ToString), "", dt2(rowcnt2)("実26").ToString)
                            .Cells((16 + 2 * rowcnt2), 49) = IIf(IsDBNull(dt2(rowcnt2)("実27").ToString), "", dt2(rowcnt2)("実27").ToString)
                            .Cells((16 + 2 * rowcnt2), 51) = IIf(IsDBNull(dt2(rowcnt2)("実28").ToString), "", dt2(rowcnt2)("実28").ToString)
                            .Cells((16 + 2 * rowcnt2), 52) = IIf(IsDBNull(dt2(rowcnt2)("実29").ToString), "", dt2(rowcnt2)("実29").ToString)
                            .Cells((16 + 2 * rowcnt2), 53) = IIf(IsDBNull(dt2(rowcnt2)("実30").ToString), "", dt2(rowcnt2)("実30").ToString)
                            .Cells((16 + 2 * rowcnt2), 55) = IIf(IsDBNull(dt2(rowcnt2)("実31").ToString), "", dt2(rowcnt2)("実31").ToString)

                        Next
                    End If
                End If

            End If

        End With

        ' With alerts off, SaveAs below replaces the existing file without a confirmation prompt,
        ' which could not be answered in the hidden instance.
        appobj.DisplayAlerts = False

        'サービス提供票
        If appobj.Version >= 12 Then
            ' This branch runs only when appobj.Version is 12 or higher. Otherwise nothing is
            ' saved here, and the outer Finally quits Excel with alerts off, which discards the
            ' edits. sPath rebuilds the Open path, so the save replaces the file that was opened;
            ' the two expressions must stay in step.
            Dim sPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\サービス提供票(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"
            ' ActiveWorkbook is the workbook opened above, the one this new instance opened and
            ' made active.
            appobj.ActiveWorkbook.SaveAs(sPath)
            提供サービス_実績フォロー.Cursor = Cursors.Default

            ' Close(True) asks Excel to save changes. Right after SaveAs there is nothing new to
            ' save, so the file on disk is the one SaveAs wrote.
            appobj.ActiveWorkbook.Close(True)
        End If

        'アラート表示のクリア
        appobj.DisplayAlerts = True

        Finally
            ' Disposing the connection closes it whether the body finished or threw.
            cn.Dispose()
        End Try
        Finally
            ' Alerts are turned off again because an exception can skip the reset above. With
            ' alerts on, Quit could raise a save prompt in an instance nobody can see.
            appobj.DisplayAlerts = False
            appobj.Quit()
            ' ReleaseComObject drops this runtime's reference to the Application object so the
            ' Excel process can end after Quit. The IsComObject check limits the call to an actual
            ' COM object.
            If System.Runtime.InteropServices.Marshal.IsComObject(appobj) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(appobj)
        End Try

    End Sub

    ''' <summary>
    ''' The month's 介護記録マスタ rows in the order of the service lines: for each line the row of its
    ''' サービスコード (column 4 of the line query), or an empty row when the code has none.
    ''' </summary>
    Private Function 行ごとの記録(記録 As DataTable, 行 As DataTable) As DataTable
        ' Clone copies only the columns of 記録, not its rows. The result starts empty but has the
        ' 計n and 実n columns the writing loop reads.
        Dim 組 As DataTable = 記録.Clone()
        ' One output row per line row, in the line table's order. So output row n always pairs
        ' with sheet rows 15 + 2n and 16 + 2n.
        For Each r As DataRow In 行.Rows
            ' Matches on the text of the line's column at index 4, which both line queries select
            ' as サービスコード. Select returns the matching rows as an array, which is empty when none
            ' match.
            Dim m = 記録.Select("サービスコード='" & r(4).ToString & "'")
            ' Only the first match is imported, so several master rows with one code show as one
            ' line's counts. Two lines with the same code both receive that same row. Rows.Add()
            ' with no values adds a row of nulls, which the writing loop turns into empty cells.
            ' Example: line codes A, B, C with master rows only for A and C give A's row, an empty
            ' row, then C's row.
            If m.Length > 0 Then 組.ImportRow(m(0)) Else 組.Rows.Add()
        Next
        Return 組
    End Function
End Module
