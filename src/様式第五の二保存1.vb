' Writes one person's month of 介護予防短期入所療養介護 (service type 26) into 様式第五 and passes the totals on
' to the 請求書 row. 保存 takes the 整理番号 and month from 提供サービス_実績フォロー, personal details from 利用者登録, the
' unit price from 地域区分 and the first matching 介護記録マスタ row. It inserts the 様式第五 row if missing,
' then updates all of its columns at once. The module-level X fields carry amounts from
' 様式第三保存.明細の額, through the 特定治療 arithmetic, to 様式第三保存.請求書保存.
Partial Module 様式第五の二保存1

    '横位置
    Private X As Long
    ''' <summary>
    ''' Module-level, so these values persist between calls and across partial files.
    ''' </summary>
    Private X1 As Long
    ''' <summary>
    ''' X2 is stored as 限度額管理対象外単位数 and subtracted from X to give the 限度額管理対象 units.
    ''' </summary>
    Private X2 As Long
    Private X3 As Long
    Private X4 As Long
    ''' <summary>
    ''' X5 is the 特定治療 point total, X6 its insurance claim in yen and X7 the extra 公費 claim; each 保存
    ''' call sets them afresh.
    ''' </summary>
    Private X5 As Long
    Private X6 As Long
    Private X7 As Long
    '横位置計算用
    Private XT As Long
    Private XT1 As Long

    ''' <summary>
    ''' 介護予防短期入所療養介護(医療施設等): the month's 様式第五 row that the 様式第五の二 writers and サービス提供証明書8
    ''' read (added when missing, then filled from 利用者登録, the month's lines on DataGridView2 and the first 26 row
    ''' of 介護記録マスタ, as 様式第五保存1.保存 and 様式第五保存2.保存2 do for the 23 codes), and the 請求書 row.
    ''' </summary>
    Public Sub 保存()
        Dim 単価 As Double
        Dim 給付率(3) As Double
        Dim 番号 As Double = Val(提供サービス_実績フォロー.txt整理番号.Text)
        Dim 月 As String = 提供サービス_実績フォロー.cbo実施年月.Text
        Using cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            Try
                Dim cm As OleDb.OleDbCommand = cn.CreateCommand()
                cn.Open()
                Dim 地域 As New DataTable, 記録 As New DataTable
                Dim da As New OleDb.OleDbDataAdapter("SELECT * FROM 地域区分 WHERE サービス種類コード = 26", cn)
                da.Fill(地域)
                da = New OleDb.OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE サービスコード Like '26%' AND 整理番号 = ? ORDER BY サービスコード", cn)
                da.SelectCommand.Parameters.AddWithValue("整理番号", 番号)
                ' Rows are ordered by サービスコード, so only the lowest-coded row feeds the 特定治療 and
                ' 特定入所者 columns, and with no row those columns become 0; 単価 falls back to 10 when
                ' 地域区分 has no row.
                da.Fill(記録)

                単価 = If(地域.Rows.Count = 0, 10, Val(地域(0).Item(利用者登録.txt級地区分.Text).ToString))
                様式第三保存.明細の額(単価, 給付率, X, X1, X2, XT, XT1, X3)
                ' 特定治療: リハビリテーション～放射線治療 of 介護記録マスタ, 1点10円
                X5 = 0
                If 記録.Rows.Count > 0 Then X5 = Val(記録(0).Item("リハビリテーション").ToString) + Val(記録(0).Item("処置").ToString) + Val(記録(0).Item("手術").ToString) + Val(記録(0).Item("麻酔").ToString) + Val(記録(0).Item("放射線治療").ToString)
                ' One point is 10 yen and the result is truncated: 120 points at a rate of 90 give
                ' Int(120*10*90/100) = 1080.
                X6 = Int(X5 * 10 * 給付率(0) / 100)
                ' X7 covers only the gap up to a higher 公費1 rate: at 100 it is 1200 − 1080 = 120,
                ' which leaves a user share of 0; otherwise it is 0.
                X7 = IIf(給付率(1) > 給付率(0), Int(X5 * 10 * 給付率(1) / 100) - X6, 0)

                cm.CommandText = "SELECT Count(*) FROM 様式第五 WHERE 実施年月=? AND 整理番号=?"
                cm.Parameters.AddWithValue("実施年月", 月)
                cm.Parameters.AddWithValue("整理番号", 番号)
                If CInt(cm.ExecuteScalar()) = 0 Then
                    ' The INSERT reuses the month and number parameters left from the count query,
                    ' because OleDb binds ? markers by position.
                    cm.CommandText = "INSERT INTO 様式第五 (実施年月, 整理番号) VALUES (?, ?)"
                    cm.ExecuteNonQuery()
                End If
                ' Keys are column names, and both the SET list and the parameters come from
                ' enumerating this one dictionary, so each ? gets its own column's value; 保険給付率 is
                ' stored as a fraction (90 → 0.9), while the 公費 rates are stored as given.
                Dim 値 As Dictionary(Of String, Object)
                With 利用者登録
                    値 = New Dictionary(Of String, Object) From {
                        {"公費1負担者番号", Val(.txt公費1負担者番号.Text)}, {"公費1受給者番号", Val(.txt公費1受給者番号.Text)},
                        {"公費2負担者番号", Val(.txt公費2負担者番号.Text)}, {"公費2受給者番号", Val(.txt公費2受給者番号.Text)},
                        {"公費3負担者番号", Val(.txt公費3負担者番号.Text)}, {"公費3受給者番号", Val(.txt公費3受給者番号.Text)},
                        {"被保険者番号", .txt被保険者番号.Text}, {"フリガナ", .よみ.Text}, {"氏名", .氏名.Text}, {"生年月日", .txt生年月日.Text},
                        {"性別", .cbo性別.Text}, {"要介護状態区分", .cbo介護区分.Text}, {"認定有効期間開始", .txt認定有効期間開始.Text},
                        {"認定有効期間終了", .txt認定有効期間終了.Text}, {"保険者番号", Val(.保険者番号.Text)},
                        {"請求事業者事業所番号", .居宅サービス業者番号.Text}, {"請求事業者事業所名称", .居宅サービス業者事業所名.Text},
                        {"請求事業者郵便番号", .郵便番号.Text}, {"請求事業者所在地", .居宅サービス業者事業所所在地.Text},
                        {"請求事業者連絡先", .居宅サービス業者事業所連絡先.Text},
                        {"居宅サービス計画", If(.opt居宅介護支援事業所作成.Checked, "居宅介護支援事業者作成", If(.opt介護予防支援事業所作成.Checked, "介護予防支援事業者作成", If(.opt自己作成.Checked, "被保険者自己作成", "")))},
                        {"居宅サービス計画事業所名称", .介護支援事業所.Text}, {"入所年月日", .txt入所日.Text}, {"退所年月日", .txt退所日.Text},
                        {"短期入所実日数", CStr(If(提供サービス_実績フォロー.DataGridView2.Rows.Count = 0, 0, Val(提供サービス_実績フォロー.DataGridView2.Rows(0).Cells(4).Value)))},
                        {"計画単位数", X}, {"限度額管理対象単位数", X - X2}, {"限度額管理対象外単位数", X2}, {"給付単位数保険分", X}, {"給付単位数公費分", X1},
                        {"保険給付率", 給付率(0) / 100}, {"公費1給付率", 給付率(1)}, {"公費2給付率", 給付率(2)}, {"公費3給付率", 給付率(3)},
                        {"単位数単価", 単価}, {"保険請求額保険分", XT}, {"利用者負担額公費分", 0},
                        {"保険分特定治療給付単位数", X5}, {"保険分特定治療給付率", 給付率(0)}, {"保険分特定治療請求額", X6}, {"保険分特定治療利用者負担額", X5 * 10 - X6 - X7},
                        {"公費分特定治療給付単位数", IIf(X7 = 0, 0, X5)}, {"公費分特定治療給付率", 給付率(1)}, {"公費分特定治療請求額", X7}, {"公費分特定治療利用者負担額", 0}}
                End With
                ' 特定入所者介護サービス: the lines of 介護記録マスタ
                For Each 項目 As String In New String() {"保険分1", "保険分2", "保険分3", "保険分4", "利用者負担額1", "利用者負担額2", "利用者負担額3", "利用者負担額4", "費用額合計", "保険分請求額", "利用者負担額合計"}
                    値(項目) = If(記録.Rows.Count = 0, 0, Val(記録(0).Item(項目).ToString))
                Next
                ' Without this, the two count-query parameters would bind to the first SET
                ' markers.
                cm.Parameters.Clear()
                cm.CommandText = "UPDATE 様式第五 SET " & String.Join(", ", 値.Keys.Select(Function(k) k & " =?")) & " WHERE 実施年月=? AND 整理番号=?"
                For Each 対 In 値
                    cm.Parameters.AddWithValue(対.Key, 対.Value)
                Next
                cm.Parameters.AddWithValue("実施年月", 月)
                cm.Parameters.AddWithValue("整理番号", 番号)
                cm.ExecuteNonQuery()
                cm.Parameters.Clear()

                cm.CommandText = "SELECT Count(*) FROM 請求書 WHERE サービス提供年月=? AND 整理番号=?"
                ' 請求書 keys the month as characters 2–3, a slash, then the last two characters, so
                ' "x2704" becomes "27/04".
                cm.Parameters.AddWithValue("サービス提供年月", Mid(月, 2, 2) & "/" & Right(月, 2))
                cm.Parameters.AddWithValue("整理番号", 番号)
                ' 行がある tells 請求書保存 whether that 請求書 row exists; its total is Int(X*単価), e.g. 333
                ' units at 10.14 give 3376.
                Dim 行がある As Boolean = CInt(cm.ExecuteScalar()) > 0
                cm.Parameters.Clear()
                様式第三保存.請求書保存(cm, "様式第五の二", 行がある, X, Int(X * 単価), XT, XT1, X3)
            Catch ex As Exception
                ' No transaction wraps these commands, so a 様式第五 row inserted before a failure
                ' stays.
                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
            End Try
        End Using
    End Sub

End Module
