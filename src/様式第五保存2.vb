' Writes one month's 様式第五 figures for the person selected on 提供サービス_実績フォロー, but only for service
' codes starting with 23 and only when a 様式第五 row for that name and month already exists. Five
' lookups are read first: the 様式第五 row, the 介護記録マスタ and 介護記録サブ rows for the 整理番号, the 地域区分 rates
' for service kind 23, and any 請求書 row for the month. A second connection then runs two UPDATEs in
' turn through one reused command: first the totals and rates, then the 特定診療費, service detail and
' 特定治療 columns. The totals are then passed to 様式第三保存.請求書保存, with the module-level X fields
' carrying the amounts between these steps.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.SqlClient
Imports VALLATO.様式第五

Partial Module 様式第五保存2
    ''' <summary>
    ''' Module-level Private fields keep values between calls and start at zero.
    ''' </summary>
    Dim X As Long
    Dim X1 As Long
    Dim X2 As Long
    Dim X3 As Long
    Dim X4 As Long
    ''' <summary>
    ''' X5 holds the 特定治療 points, X6 the insurance part of their yen amount and X7 the extra
    ''' public-funds part.
    ''' </summary>
    Dim X5 As Long
    Dim X6 As Long
    Dim X7 As Long
    Dim XT As Long
    Dim XT1 As Long
    ''' <summary>
    ''' 様式第五保存1.保存 が作成した様式第五の行に、その月の短期入所療養介護（医療施設等）の単位数・単位数単価・請求額と、
    ''' 介護記録マスタの特定入所者介護サービスの明細を書き込みます（様式第四保存.保存2 と同じ手順）。
    ''' 最後に請求書の行を、その月の額で追加または更新します。
    ''' </summary>
    Public Sub 保存2()
        ' Used only by the data adapters. Fill opens and closes a closed connection by itself, so
        ' this one is never opened explicitly.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim da001, da004, da005, da008, da011 As OleDb.OleDbDataAdapter
        Dim ds001, ds004, ds005, ds008, ds011 As DataTable
        Dim i, k As Integer
        Dim 単価 As Double
        Dim 給付率(3) As Double

        If 提供サービス_実績フォロー.txtサービスコード.Text Like "23*" Then
            da001 = New OleDb.OleDbDataAdapter("SELECT 様式第五.* FROM 様式第五 WHERE 氏名 = ? And 実施年月=?", cn)
            da001.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            da001.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ds001 = New DataTable
            da001.Fill(ds001)
            ' Val turns the 整理番号 text into a number before it is joined into the SQL, so
            ' non-numeric text becomes 0.
            da004 = New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 介護記録マスタ WHERE 介護記録マスタ.サービスコード Like '23%' AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録マスタ.サービスコード", cn)
            ds004 = New DataTable
            da004.Fill(ds004)
            da005 = New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* FROM 介護記録サブ WHERE 介護記録サブ.サービスコード Like '23%' AND 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 介護記録サブ.サービスコード", cn)
            da005.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ds005 = New DataTable
            da005.Fill(ds005)
            da008 = New OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE Val(地域区分.サービス種類コード)= 23", cn)
            ds008 = New DataTable
            da008.Fill(ds008)
            da011 = New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=?" & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            ' Builds the month key from the combo text: characters 2–3, a slash, then the last two
            ' characters. For example, "H27/04" gives "27/04".
            da011.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            ds011 = New DataTable()
            da011.Fill(ds011)

            ' ds001 only decides whether to go on; with no 様式第五 row for this name and month,
            ' nothing is written.
            If ds001.Rows.Count > 0 Then
                Using cn1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cm As OleDb.OleDbCommand = cn1.CreateCommand()
                        cn1.Open()

                        ' 単位数単価は地域区分の、事業者の級地区分（1級地～7級地・その他）の列。
                        単価 = IIf(ds008.Rows.Count = 0, 10, Val(ds008(0).Item(利用者登録.txt級地区分.Text).ToString))
                        様式第三保存.明細の額(単価, 給付率, X, X1, X2, XT, XT1, X3)

                        ' OleDb binds ? placeholders by position, not by name, so the AddWithValue
                        ' calls below must follow exactly this column order.
                        cm.CommandText = "UPDATE 様式第五 SET 居宅サービス計画 =?, 居宅サービス計画事業所番号 =?, 居宅サービス計画事業所名称 =?, 短期入所実日数 =?, " &
                            "サービス単位数合計 =?, 公費対象単位数合計 =?, 計画単位数 =?, 限度額管理対象単位数 =?, 限度額管理対象外単位数 =?, 給付単位数保険分 =?, 給付単位数公費分 =?, " &
                            "保険給付率 =?, 公費1給付率 =?, 公費2給付率 =?, 公費3給付率 =?, 単位数単価 =?, 保険請求額保険分 =?, 保険請求額公費分 =?, " &
                            "利用者負担額保険分 =?, 利用者負担額公費分 =0 WHERE 氏名 = ? And 実施年月=?"
                        ' Gives "1", "2" or "3" for the first checked plan option, or "" when none
                        ' is checked.
                        cm.Parameters.AddWithValue("居宅サービス計画", CStr(IIf(利用者登録.opt居宅介護支援事業所作成.Checked = True, "1", IIf(利用者登録.opt自己作成.Checked = True, "2", IIf(利用者登録.opt介護予防支援事業所作成.Checked = True, "3", "")))))
                        cm.Parameters.AddWithValue("居宅サービス計画事業所番号", 利用者登録.cbo介護支援事業所番号.Text)
                        cm.Parameters.AddWithValue("居宅サービス計画事業所名称", 利用者登録.介護支援事業所.Text)
                        ' Takes 実績計 from the first 介護記録サブ row, or 0 when there is none.
                        cm.Parameters.AddWithValue("短期入所実日数", CStr(IIf(ds005.Rows.Count = 0, 0, Val(ds005(0).Item("実績計").ToString))))
                        cm.Parameters.AddWithValue("サービス単位数合計", X)
                        cm.Parameters.AddWithValue("公費対象単位数合計", X1)
                        cm.Parameters.AddWithValue("計画単位数", X)
                        ' The units under the limit are the total X minus the units outside it,
                        ' X2.
                        cm.Parameters.AddWithValue("限度額管理対象単位数", X - X2)
                        cm.Parameters.AddWithValue("限度額管理対象外単位数", X2)
                        cm.Parameters.AddWithValue("給付単位数保険分", X)
                        cm.Parameters.AddWithValue("給付単位数公費分", X1)
                        ' Only the insurance rate is stored as a fraction: 90 becomes 0.9. The
                        ' public-funds rates keep their raw values.
                        cm.Parameters.AddWithValue("保険給付率", 給付率(0) / 100)
                        cm.Parameters.AddWithValue("公費1給付率", 給付率(1))
                        cm.Parameters.AddWithValue("公費2給付率", 給付率(2))
                        cm.Parameters.AddWithValue("公費3給付率", 給付率(3))
                        cm.Parameters.AddWithValue("単位数単価", 単価)
                        cm.Parameters.AddWithValue("保険請求額保険分", XT)
                        cm.Parameters.AddWithValue("保険請求額公費分", XT1)
                        cm.Parameters.AddWithValue("利用者負担額保険分", X3)
                        cm.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
                        cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        ' Clearing the list lets the same command carry the second UPDATE's
                        ' parameters from position one.
                        cm.Parameters.Clear()

                        '特定診療費（特定診療費画面が介護記録マスタに残したその月の行、公費分は0）、特定治療（介護記録マスタのリハビリテーション～放射線治療の点数、1点10円）、
                        '特定入所者介護サービス（介護記録マスタの明細）
                        X5 = 0
                        If ds004.Rows.Count > 0 Then X5 = Val(ds004(0).Item("リハビリテーション").ToString) + Val(ds004(0).Item("処置").ToString) + Val(ds004(0).Item("手術").ToString) + Val(ds004(0).Item("麻酔").ToString) + Val(ds004(0).Item("放射線治療").ToString)
                        ' Worked example: for 30 points at 10 yen each and an insurance rate of
                        ' 90, X6 = Int(300 × 90 / 100) = 270.
                        X6 = Int(X5 * 10 * 給付率(0) / 100)
                        ' X7 is the part that public funds add above insurance. With a public rate
                        ' of 100 in the example it is Int(300) − 270 = 30, and with a public rate
                        ' not above the insurance rate it is 0.
                        X7 = IIf(給付率(1) > 給付率(0), Int(X5 * 10 * 給付率(1) / 100) - X6, 0)
                        Dim 診療 As DataTable = 特定診療費.特定診療の行(提供サービス_実績フォロー.txt整理番号.Text, 提供サービス_実績フォロー.cbo実施年月.Text)
                        ' With no 特定診療 row, a blank row is added, so the reads below give "" for
                        ' text and 0 through Val.
                        If 診療.Rows.Count = 0 Then 診療.Rows.Add()
                        Dim 列 As String = "傷病名 =?, 保険分単位数合計 =?, "
                        cm.Parameters.AddWithValue("傷病名", 診療(0)("傷病名").ToString)
                        ' Sums 単位数n × 回数n for the five slots. For example, 12 units × 3 times in
                        ' slot 1 alone gives 36.
                        cm.Parameters.AddWithValue("保険分単位数合計", Enumerable.Range(1, 5).Sum(Function(n) Val(診療(0)("単位数" & n).ToString) * Val(診療(0)("回数" & n).ToString)))
                        For k = 1 To 5
                            列 = 列 & "識別番号" & k & " =?, 内容" & k & " =?, 単位数" & k & " =?, 回数" & k & " =?, 保険分単位数" & k & " =?, 摘要" & k & " =?, "
                            cm.Parameters.AddWithValue("識別番号" & k, 診療(0)("識別番号" & k).ToString)
                            cm.Parameters.AddWithValue("内容" & k, 診療(0)("内容" & k).ToString)
                            cm.Parameters.AddWithValue("単位数" & k, Val(診療(0)("単位数" & k).ToString))
                            cm.Parameters.AddWithValue("回数" & k, Val(診療(0)("回数" & k).ToString))
                            cm.Parameters.AddWithValue("保険分単位数" & k, Val(診療(0)("単位数" & k).ToString) * Val(診療(0)("回数" & k).ToString))
                            cm.Parameters.AddWithValue("摘要" & k, 診療(0)("摘要" & k).ToString)
                            ' The public-funds count and unit columns are written as literal
                            ' zeros, so they take no parameters.
                            For i = 1 To 3
                                列 = 列 & "公費回数" & i & k & " =0, 公費分単位数" & i & k & " =0, "
                            Next
                        Next
                        For k = 1 To 4
                            列 = 列 & "サービス内容" & k & " =?, サービスコード" & k & " =?, 費用単価" & k & " =?, 負担限度額" & k & " =?, 日数" & k & " =?, 費用額" & k & " =?, 保険分" & k & " =?, 利用者負担額" & k & " =?, "
                        Next
                        cm.CommandText = "UPDATE 様式第五 SET " & 列 & "費用額合計 =?, 保険分請求額 =?, 利用者負担額合計 =?, " &
                            "保険分特定治療給付単位数 =?, 保険分特定治療給付率 =?, 保険分特定治療請求額 =?, 保険分特定治療利用者負担額 =?, " &
                            "公費分特定治療給付単位数 =?, 公費分特定治療給付率 =?, 公費分特定治療請求額 =?, 公費分特定治療利用者負担額 =0 WHERE 氏名 = ? And 実施年月=?"
                        ' The item order here must match the eight columns per slot written into 列
                        ' above, because binding is positional.
                        For k = 1 To 4
                            For Each 項目 As String In New String() {"サービス内容", "サービスコード", "費用単価", "負担限度額", "日数", "費用額", "保険分", "利用者負担額"}
                                If 項目 = "サービス内容" Or 項目 = "サービスコード" Then
                                    cm.Parameters.AddWithValue(項目 & k, IIf(ds004.Rows.Count = 0, "", ds004(0).Item(項目 & k).ToString))
                                Else
                                    cm.Parameters.AddWithValue(項目 & k, IIf(ds004.Rows.Count = 0, 0, Val(ds004(0).Item(項目 & k).ToString)))
                                End If
                            Next
                        Next
                        ' With no 介護記録マスタ row, the three totals are written as 0.
                        For Each 項目 As String In New String() {"費用額合計", "保険分請求額", "利用者負担額合計"}
                            cm.Parameters.AddWithValue(項目, IIf(ds004.Rows.Count = 0, 0, Val(ds004(0).Item(項目).ToString)))
                        Next
                        cm.Parameters.AddWithValue("保険分特定治療給付単位数", X5)
                        cm.Parameters.AddWithValue("保険分特定治療給付率", 給付率(0))
                        cm.Parameters.AddWithValue("保険分特定治療請求額", X6)
                        ' What is left for the user is the full yen amount minus both claims. In
                        ' the example that is 300 − 270 − 30 = 0.
                        cm.Parameters.AddWithValue("保険分特定治療利用者負担額", X5 * 10 - X6 - X7)
                        ' The public-funds units are reported only when public funds actually add
                        ' an amount.
                        cm.Parameters.AddWithValue("公費分特定治療給付単位数", IIf(X7 = 0, 0, X5))
                        cm.Parameters.AddWithValue("公費分特定治療給付率", 給付率(1))
                        cm.Parameters.AddWithValue("公費分特定治療請求額", X7)
                        cm.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
                        cm.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                        様式第三保存.請求書保存(cm, "様式第五", ds011.Rows.Count > 0, X, Int(X * 単価), XT, XT1, X3)
                    Catch ex As Exception
                        ' Any failure in opening, either UPDATE or the 請求書 step ends the save with
                        ' this message.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
            End If
        End If

    End Sub

End Module
