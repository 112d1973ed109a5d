' Fills the existing 様式第四 row for the 整理番号 typed on 提供サービス_実績フォロー, then refreshes that client's
' 請求書 rows. Both steps apply only to service codes beginning with 22. A batch of SELECTs first
' loads the client, public-expense, record, area-price and provider data into DataTables. A long
' chain of UPDATE statements then runs on one open connection, and the 様式第四 row is re-read between
' steps so that later amounts are derived from values just written. Input comes from the 利用者登録
' form and from DataGridView2, and intermediate totals pass through the module-level X, X2, X3 and
' XT fields. Option Strict Off lets the amount formulas multiply text-box strings directly.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Module 様式第四保存

    ''' <summary>
    ''' Fills the 様式第四 row of the client in txt整理番号 and then that client's 請求書 row, reading from the
    ''' 提供サービス_実績フォロー and 利用者登録 forms. Nothing is written unless the service code starts with 22. No
    ''' row is ever inserted: both tables are only updated where a row already exists.
    ''' </summary>
    Public Sub 保存2()

        ' This connection is never opened here. Each Fill opens it when it is closed and closes it
        ' again afterwards.
        Dim Con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' When the code does not start with 22 the Sub ends at once: no query runs, nothing is
        ' written, and Con is created but never opened.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "22*" Then

            ' 整理番号 goes through Val before being concatenated, so only its leading number counts:
            ' "12a" gives 12, and an empty box gives 0.
            Dim Da As New OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Con)

            ' Every later read of DT1 uses only row 0. If several 様式第四 rows share this 整理番号, the
            ' first row returned supplies the values, while each UPDATE below, keyed only on 整理番号,
            ' changes all of them.
            Dim DT1 As New DataTable()
            ' DT1 is read again after the UPDATEs below whose results later steps use, so each step
            ' sees the values this call has written.
            Da.Fill(DT1)

            '利用者
            Dim Da0 As New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.氏名=?", Con)
            ' OleDb binds ? markers by position, not by name, so parameters must be added in the
            ' order the markers appear.
            Da0.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)

            ' DT0 holds the 共通項目 rows whose 氏名 equals the name on the follow-up form. Only
            ' DT0(0).Item("保険給付率") is read later, so with two clients of the same name the first
            ' row returned decides the insurance rate, whatever its 整理番号.
            Dim DT0 As New DataTable()

            Da0.Fill(DT0)

            ' DT9 ends up with the 公費給付 rows for this name, this 実施年月 text and this 整理番号. Its row
            ' 0 supplies 公費給付率1-3, 認定証公費負担者番号 and 短期入所療養介護本人負担額 for the public-expense steps
            ' further down.
            Dim Da19 As New OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 Where 共通項目.氏名 = ? And 公費給付.実施年月=? AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Con)
            ' 氏名 comes first, then 実施年月, matching the two ? markers. The 整理番号 condition is
            ' concatenated and takes no slot.
            Da19.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            Da19.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            ' An empty DT9 skips every step guarded by DT9.Rows.Count: the public-expense rates,
            ' 利用者負担額公費分, 給付単位数公費分 and the 保険請求額公費分 recalculation.
            Dim DT9 As New DataTable()
            Da19.Fill(DT9)

            'サービス記録マスター
            Dim Da2 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where 共通項目.氏名 = ? And 介護記録マスタ.サービスコード Like '22%' ORDER BY 介護記録マスタ.サービスコード;", Con)
            ' The single ? marker takes the name, so this query never filters by 整理番号.
            Da2.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)

            ' Row 0 of DT, the lowest 22 code for the name, supplies the emergency-treatment
            ' fields, the five treatment counts, the visit data, 摘要, the service columns 1-4, the
            ' 公費 day and amount columns, and the totals copied near the end.
            Dim DT As New DataTable()

            ' Rows are matched on 氏名 only, not 整理番号, so every client registered under the same
            ' name contributes rows.
            Da2.Fill(DT)

            ' ORDER BY サービスコード makes row 0 of DT3 the lowest 22 code for the name. 短期入所実日数 and the
            ' 229000 check below both read that row.
            Dim Da3 As New OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where 共通項目.氏名 = ? And 介護記録サブ.サービスコード Like '22%' ORDER BY 介護記録サブ.サービスコード;", Con)
            ' As with Da2, the name is the only parameter, so DT3 can hold sub-records of every
            ' client sharing the name.
            Da3.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)

            Dim DT3 As New DataTable()

            ' DT3(0).Item("実績計") becomes 短期入所実日数 in the first UPDATE. The same row is the one
            ' tested against 229000 inside the emergency block.
            Da3.Fill(DT3)

            ' GROUP BY gives one row per 22 code for this 整理番号. Example: two sub-rows of one code
            ' with 実績計 2 and 3 and 合成単位数 800 produce サービス単位数 (2 + 3) × 800 = 4000. The filter sits
            ' in HAVING, so grouping happens over the whole table first.
            Dim Da4 As New OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM 介護記録サブ GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING 介護記録サブ.サービスコード  Like '22%' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Con)

            Dim DT4 As New DataTable()

            ' DT4 is only filled here. The unit totals written to 様式第四 below come from
            ' DataGridView2 instead.
            Da4.Fill(DT4)

            ' Sums 実績計×単位数 for codes ending in 9000; these units are kept outside the limit total.
            ' Jet's OLE DB provider treats % as the wildcard here.
            Dim Da5 As New OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM 介護記録サブ GROUP BY 介護記録サブ.整理番号, 介護記録サブ.サービスコード HAVING 介護記録サブ.サービスコード Like '%9000' AND 介護記録サブ.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Con)

            ' DT5 holds one summed row per 9000-ending code for this 整理番号. Only row 0 is read
            ' later, so with several such codes only the first group returned is written.
            Dim DT5 As New DataTable()

            Da5.Fill(DT5)


            ' Val lets a text サービス種類コード such as "22" match the number 22.
            Dim Da6 As New OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE Val(地域区分.サービス種類コード)= 22", Con)

            ' DT6 holds the 地域区分 rows for service type 22. Its columns 1級地 through 7級地 and その他
            ' hold the unit prices, and only row 0 is read when 単位数単価 is chosen.
            Dim DT6 As New DataTable()

            Da6.Fill(DT6)

            ' DT7 holds the provider rows for this month and 整理番号. DT7(0).Item("級地区分") selects
            ' which 地域区分 column becomes 単位数単価.
            Dim Da7 As New OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Con)
            Da7.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)


            Dim DT7 As New DataTable()

            Da7.Fill(DT7)

            ' DT20 only decides whether the 請求書 block at the end runs. With no row for this 整理番号
            ' and key, 請求書 is left untouched.
            Dim Da20 As New OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Con)
            ' The key is built from characters 2-3 and the last two characters of cbo実施年月. For
            ' example, text with "27" in positions 2-3 that ends in "04" gives "27/04". DT20 is
            ' also filled before any update.
            Da20.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))


            Dim DT20 As New DataTable()

            Da20.Fill(DT20)


            '------------------------
            '短期入所療養介護・療養介護実施状況表
            Dim span As Integer
            ' i serves as the counter for the grid sums, for the 229000 loop and for the 級地 Do
            ' loop, and each use sets it before reading it.
            Dim i As Integer

            ' Everything up to the 請求書 block needs an existing 様式第四 row for this 整理番号.
            If DT1.Rows.Count > 0 Then
                ' Inside this With, bare names such as .txt保険給付率 refer to 利用者登録. Controls of the
                ' follow-up form are always written out with 提供サービス_実績フォロー.
                With 利用者登録

                    ' cn is separate from Con. Con serves only the Fill calls, and cn carries
                    ' every UPDATE. End Using closes cn even when the Catch below runs.
                    Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        ' There is no transaction. If any step throws, the UPDATEs already
                        ' executed stay in the database, the remaining ones are skipped, and only
                        ' a message is shown.
                        Try
                            ' One command object serves every statement that follows. Each step
                            ' replaces CommandText, and any step that adds parameters must clear
                            ' them before the next statement runs.
                            Dim cm As OleDbCommand = cn.CreateCommand()      'インスタンスの生成

                            ' cn is opened once here and stays open for the whole chain. Con, in
                            ' contrast, is opened and closed by each Fill.
                            cn.Open()
                            ' Only ? markers take parameters. 居宅サービス計画, 短期入所実日数, 給付, 保険給付率, 枚中 and
                            ' 枚目 are concatenated into the text. 居宅サービス計画 is 1, 2 or 3 depending
                            ' on the checked option, and empty if none is checked. DT3(0) and
                            ' DT0(0) are read while this text is built, so a client with no
                            ' matching row throws here and reaches the Catch before any update
                            ' runs.
                            cm.CommandText = "UPDATE 様式第四 SET " & _
                             "公費1負担者番号 =?, " & _
                             "公費1受給者番号 =?, " & _
                             "公費2負担者番号 =?, " & _
                             "公費2受給者番号 =?, " & _
                             "公費3負担者番号 =?, " & _
                             "公費3受給者番号 =?, " & _
                             "被保険者番号 =?, " & _
                             "フリガナ =?, " & _
                             "氏名 =?, " & _
                             "生年月日 =?, " & _
                             "性別 =?, " & _
                             "要介護状態区分 =?, " & _
                             "認定有効期間開始 =?, " & _
                             "認定有効期間終了 =?, " & _
                             "実施年月 =?, " & _
                             "保険者番号 =?, " & _
                             "請求事業者事業所番号 =?, " & _
                             "請求事業者事業所名称 =?, " & _
                             "請求事業者郵便番号 =?, " & _
                             "請求事業者所在地 =?, " & _
                             "請求事業者連絡先 =?, " & _
                             "居宅サービス計画 ='" & IIf(.opt居宅介護支援事業所作成.Checked = True, "1", IIf(.opt自己作成.Checked = True, "2", IIf(.opt介護予防支援事業所作成.Checked = True, "3", ""))) & "', " & _
                             "居宅サービス計画事業所番号 =?, " & _
                             "居宅サービス計画事業所名称 =?, " & _
                             "入所年月日 =?, " & _
                             "退所年月日 =?, " & _
                             "短期入所実日数 ='" & IIf(IsDBNull(DT3(0).Item("実績計").ToString), 0, Val(DT3(0).Item("実績計").ToString)) & "', " & _
                             "給付 ='" & IIf(.rdb予防給付.Checked = True, 1, 2).ToString & "', " & _
                             "保険給付率 ='" & IIf(DT0(0).Item("保険給付率").ToString = 1, 100, IIf(IsDBNull(DT0(0).Item("保険給付率").ToString), 0, Val(DT0(0).Item("保険給付率").ToString))) & "', " & _
                             "枚中 ='" & 1 & "', " & _
                             "枚目 ='" & 1 & "' " & _
                             "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' These 25 values must stay in the same order as the 25 ? markers in
                            ' the SET list above. The concatenated columns take no slot.
                            cm.Parameters.AddWithValue("公費1負担者番号", CStr(IIf(.txt公費1負担者番号.Text = "", "", .txt公費1負担者番号.Text)))
                            ' An empty box here sends the text "0", because CStr(0) is "0". An
                            ' empty 公費1負担者番号 box, one line above, sends "" instead.
                            cm.Parameters.AddWithValue("公費1受給者番号", CStr(IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text)))
                            cm.Parameters.AddWithValue("公費2負担者番号", CStr(IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text)))
                            cm.Parameters.AddWithValue("公費2受給者番号", CStr(IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text)))
                            cm.Parameters.AddWithValue("公費3負担者番号", CStr(IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text)))
                            cm.Parameters.AddWithValue("公費3受給者番号", CStr(IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text)))
                            ' Both branches of these IIf calls yield the box text, so the value
                            ' sent is the text as typed. Empty text stays "".
                            cm.Parameters.AddWithValue("被保険者番号", CStr(IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)))
                            cm.Parameters.AddWithValue("フリガナ", CStr(IIf(.よみ.Text = "", "", .よみ.Text)))
                            cm.Parameters.AddWithValue("氏名", CStr(IIf(.氏名.Text = "", "", .氏名.Text)))
                            cm.Parameters.AddWithValue("生年月日", CStr(IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)))
                            cm.Parameters.AddWithValue("性別", CStr(IIf(.cbo性別.Text = "", "", .cbo性別.Text)))
                            cm.Parameters.AddWithValue("要介護状態区分", CStr(IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)))
                            cm.Parameters.AddWithValue("認定有効期間開始", CStr(IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)))
                            cm.Parameters.AddWithValue("認定有効期間終了", CStr(IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)))
                            cm.Parameters.AddWithValue("実施年月", CStr(IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)))
                            ' An empty 保険者番号 box is sent as "0", not as "".
                            cm.Parameters.AddWithValue("保険者番号", CStr(IIf(.保険者番号.Text = "", 0, .保険者番号.Text)))
                            cm.Parameters.AddWithValue("請求事業者事業所番号", CStr(IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)))
                            cm.Parameters.AddWithValue("請求事業者事業所名称", CStr(IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)))
                            cm.Parameters.AddWithValue("請求事業者郵便番号", CStr(IIf(.郵便番号.Text = "", "", .郵便番号.Text)))
                            cm.Parameters.AddWithValue("請求事業者所在地", CStr(IIf(.居宅サービス業者事業所所在地.Text = "", "", .居宅サービス業者事業所所在地.Text)))
                            cm.Parameters.AddWithValue("請求事業者連絡先", CStr(IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)))
                            ' These two parameters fill the markers that follow the concatenated
                            ' 居宅サービス計画 column in the SET list. The values come from cbo介護支援事業所番号
                            ' and 介護支援事業所.
                            cm.Parameters.AddWithValue("居宅サービス計画事業所番号", CStr(IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text)))
                            cm.Parameters.AddWithValue("居宅サービス計画事業所名称", CStr(IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text)))
                            cm.Parameters.AddWithValue("入所年月日", CStr(IIf(.txt入所日.Text = "", "", .txt入所日.Text)))
                            ' 退所年月日 is the 25th and last marker, so it must stay last.
                            cm.Parameters.AddWithValue("退所年月日", CStr(IIf(.txt退所日.Text = "", "", .txt退所日.Text)))

                            ' An UPDATE that matches no row does not throw, so a wrong 整理番号 passes
                            ' here silently.
                            cm.ExecuteNonQuery()
                            ' Clearing keeps the positional list in step with the ? markers of the
                            ' next statement.
                            cm.Parameters.Clear()

                            ' A stored rate of 1 is written as 100. Any other value goes through
                            ' Val, so 90 stays 90 and an empty field gives 0.
                            If DT0(0).Item("保険給付率").ToString = "1" Then
                                ' This repeats, as its own statement, the rate rule already
                                ' applied in the first UPDATE. Here 100 is an unquoted literal,
                                ' while the Else branch quotes its value.
                                cm.CommandText = "UPDATE 様式第四 SET 保険給付率 =100 " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            Else
                                ' Example: a stored "90" is written as '90', and a stored "0.9" as
                                ' '0.9'. Val keeps only the leading number.
                                cm.CommandText = "UPDATE 様式第四 SET 保険給付率 ='" & IIf(IsDBNull(DT0(0).Item("保険給付率").ToString), 0, Val(DT0(0).Item("保険給付率").ToString)) & "' " & _
                                     "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            End If


                            ' Public-expense rates are written only when a 公費給付 row exists for
                            ' this month and the matching 受給者番号 box is filled. A stored 1 again
                            ' becomes 100.
                            If DT9.Rows.Count <> 0 Then
                                If .txt公費1受給者番号.Text <> "" Then
                                    ' The test compares text, so only exactly "1" gives 100. A
                                    ' stored "1.0" takes the Else branch, where Val turns it into
                                    ' 1.
                                    If DT9(0).Item("公費給付率1").ToString = "1" Then
                                        cm.CommandText = "UPDATE 様式第四 SET 公費1給付率 =100 " & _
                                         "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cm.ExecuteNonQuery()
                                    Else
                                        cm.CommandText = "UPDATE 様式第四 SET 公費1給付率 ='" & IIf(IsDBNull(DT9(0).Item("公費給付率1").ToString), 0, Val(DT9(0).Item("公費給付率1").ToString)) & "' " & _
                                         "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cm.ExecuteNonQuery()
                                    End If
                                End If

                                ' Same rule as 公費1: 公費給付率2 is written only when the second 受給者番号
                                ' box on 利用者登録 is filled.
                                If .txt公費2受給者番号.Text <> "" Then
                                    If DT9(0).Item("公費給付率2").ToString = "1" Then
                                        cm.CommandText = "UPDATE 様式第四 SET 公費2給付率 =100 " & _
                                         "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cm.ExecuteNonQuery()
                                    Else
                                        cm.CommandText = "UPDATE 様式第四 SET 公費2給付率 ='" & IIf(IsDBNull(DT9(0).Item("公費給付率2").ToString), 0, Val(DT9(0).Item("公費給付率2").ToString)) & "' " & _
                                         "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cm.ExecuteNonQuery()
                                    End If
                                End If

                                ' Same rule for the third public expense, driven by txt公費3受給者番号.
                                If .txt公費3受給者番号.Text <> "" Then
                                    If DT9(0).Item("公費給付率3").ToString = "1" Then
                                        cm.CommandText = "UPDATE 様式第四 SET 公費3給付率 =100 " & _
                                         "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cm.ExecuteNonQuery()
                                    Else
                                        cm.CommandText = "UPDATE 様式第四 SET 公費3給付率 ='" & IIf(IsDBNull(DT9(0).Item("公費給付率3").ToString), 0, Val(DT9(0).Item("公費給付率3").ToString)) & "' " & _
                                         "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cm.ExecuteNonQuery()
                                    End If
                                End If
                            End If

                            ' X is a module-level Long, so each running sum is rounded to the
                            ' nearest even integer. Example: cells 300, 450.5 and 200 give 300,
                            ' then 750.5 rounded to 750, then 950.
                            X = 0
                            ' Sums column index 5 over every row of DataGridView2.
                            For i = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                X = X + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)
                            Next
                            ' The grid total is concatenated as quoted text into サービス単位数合計.
                            cm.CommandText = "UPDATE 様式第四 SET サービス単位数合計 ='" & X & "' " & _
                             "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()


                            ' span is Integer, so the Double sum is rounded to the nearest even
                            ' integer on each assignment: 2.5 becomes 2 and 3.5 becomes 4.
                            ' Example: 300 units with a ratio of 0.5 adds 150.
                            span = 0
                            ' The ratio comes from txt公費日数の割合1 on 利用者登録. Empty or non-numeric text
                            ' gives Val 0, and then 公費対象単位数合計 is 0.
                            For i = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                span = span + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value * Val(.txt公費日数の割合1.Text))
                            Next
                            cm.CommandText = "UPDATE 様式第四 SET 公費対象単位数合計 ='" & span & "' " & _
                             "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()

                            ' 枚中 and 枚目 are set to 1 again, as in the first UPDATE, this time as
                            ' unquoted numbers.
                            cm.CommandText = "UPDATE 様式第四 SET 枚中=1, 枚目=1 " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()

                            ' Only the emergency-treatment fields depend on this check. The reads
                            ' of DT(0) after this If are outside it, so a client with no 介護記録マスタ
                            ' row reaches the Catch there.
                            If DT.Rows.Count <> 0 Then

                                ' The three markers are filled in order from DT(0)'s 緊急時傷病名1-3,
                                ' the values for the lowest 22 code of the name.
                                cm.CommandText = "UPDATE 様式第四 SET 緊急時傷病名1 =?, " & _
                                   "緊急時傷病名2 =?, " & _
                                   "緊急時傷病名3 =? " & _
                                   "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.Parameters.AddWithValue("緊急時傷病名1", CStr(IIf(IsDBNull(DT(0).Item("緊急時傷病名1").ToString), "", DT(0).Item("緊急時傷病名1").ToString)))
                                cm.Parameters.AddWithValue("緊急時傷病名2", CStr(IIf(IsDBNull(DT(0).Item("緊急時傷病名2").ToString), "", DT(0).Item("緊急時傷病名2").ToString)))
                                cm.Parameters.AddWithValue("緊急時傷病名3", CStr(IIf(IsDBNull(DT(0).Item("緊急時傷病名3").ToString), "", DT(0).Item("緊急時傷病名3").ToString)))
                                cm.ExecuteNonQuery()
                                cm.Parameters.Clear()

                                cm.CommandText = "UPDATE 様式第四 SET 緊急治療開始年月日1 =? " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                ' The source column is 緊急時治療開始月日1, and the target is 緊急治療開始年月日1.
                                ' The two names differ.
                                cm.Parameters.AddWithValue("緊急治療開始年月日1", CStr(IIf(IsDBNull(DT(0).Item("緊急時治療開始月日1").ToString), "", DT(0).Item("緊急時治療開始月日1").ToString)))
                                cm.ExecuteNonQuery()
                                cm.Parameters.Clear()

                                ' IsDBNull receives the ToString result, a String, so the test is
                                ' True and this update runs. A DBNull field is written as an empty
                                ' string.
                                If IsDBNull(DT(0).Item("緊急時治療開始月日2").ToString) <> True Then
                                    cm.CommandText = "UPDATE 様式第四 SET 緊急治療開始年月日2 =? " & _
                                      "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cm.Parameters.AddWithValue("緊急治療開始年月日2", CStr(IIf(IsDBNull(DT(0).Item("緊急時治療開始月日2").ToString), "", DT(0).Item("緊急時治療開始月日2").ToString)))
                                    cm.ExecuteNonQuery()
                                    cm.Parameters.Clear()
                                End If
                                ' The third start date follows the same pattern as the second.
                                If IsDBNull(DT(0).Item("緊急時治療開始月日3").ToString) <> True Then
                                    cm.CommandText = "UPDATE 様式第四 SET 緊急治療開始年月日3 =? " & _
                                     "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cm.Parameters.AddWithValue("緊急治療開始年月日3", CStr(IIf(IsDBNull(DT(0).Item("緊急時治療開始月日3").ToString), "", DT(0).Item("緊急時治療開始月日3").ToString)))
                                    cm.ExecuteNonQuery()
                                    cm.Parameters.Clear()
                                End If

                                ' Each pass reads row 0, so the same UPDATE runs once per DT3 row
                                ' with the same values. With an empty DT3 the loop does not run.
                                For i = 1 To DT3.Rows.Count
                                    '緊急時治療管理
                                    If (DT3(0).Item("サービスコード").ToString) = "229000" Then
                                        ' Example: 実績計 3 and 合成単位数 500 give 緊急時治療管理単位数計 1500.
                                        cm.CommandText = "UPDATE 様式第四 SET 緊急時治療管理単位数計 ='" & Val((DT3(0).Item("実績計").ToString)) * Val((DT3(0).Item("合成単位数").ToString)) & _
                                          "', 緊急時治療管理単位数 ='" & Val((DT3(0).Item("合成単位数").ToString)) & _
                                          "', 緊急時治療管理日 ='" & Val((DT3(0).Item("実績計").ToString)) & "' " & _
                                          "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cm.ExecuteNonQuery()
                                    End If
                                Next

                            End If

                            ' A DBNull field reaches Val as an empty string and gives 0, so each
                            ' of these five columns gets 0 when the record has no value.
                            cm.CommandText = "UPDATE 様式第四 SET リハビリテーション ='" & IIf(IsDBNull(DT(0).Item("リハビリテーション").ToString), 0, Val(DT(0).Item("リハビリテーション").ToString)) & "', " & _
                               "処置 ='" & IIf(IsDBNull(DT(0).Item("処置").ToString), 0, Val(DT(0).Item("処置").ToString)) & "', " & _
                               "手術 ='" & IIf(IsDBNull(DT(0).Item("手術").ToString), 0, Val(DT(0).Item("手術").ToString)) & "', " & _
                               "麻酔 ='" & IIf(IsDBNull(DT(0).Item("麻酔").ToString), 0, Val(DT(0).Item("麻酔").ToString)) & "', " & _
                               "放射線治療 ='" & IIf(IsDBNull(DT(0).Item("放射線治療").ToString), 0, Val(DT(0).Item("放射線治療").ToString)) & "' " & _
                               "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' The five treatment counts go into one statement. If it throws, none
                            ' of them is written by it.
                            cm.ExecuteNonQuery()

                            ' 合計 is the sum of the five treatment fields just written, with a
                            ' missing field counting as 0. Example: 10 + 20 + 0 + 0 + 5 = 35.
                            X = IIf(IsDBNull(DT(0).Item("リハビリテーション").ToString), 0, Val(DT(0).Item("リハビリテーション").ToString)) + _
                               IIf(IsDBNull(DT(0).Item("処置").ToString), 0, Val(DT(0).Item("処置").ToString)) + _
                               IIf(IsDBNull(DT(0).Item("手術").ToString), 0, Val(DT(0).Item("手術").ToString)) + _
                               IIf(IsDBNull(DT(0).Item("麻酔").ToString), 0, Val(DT(0).Item("麻酔").ToString)) + _
                               IIf(IsDBNull(DT(0).Item("放射線治療").ToString), 0, Val(DT(0).Item("放射線治療").ToString))
                            ' X is a Long, so a fractional count total is rounded before 合計 is
                            ' written. DT1 is re-read later, and this stored 合計 then feeds the
                            ' 特定治療 amounts at the end.
                            cm.CommandText = "UPDATE 様式第四 SET 合計 ='" & X & "' " & _
                             "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()


                            ' The value is concatenated with quotes. A missing 往診日数 gives Val("")
                            ' = 0.
                            cm.CommandText = "UPDATE 様式第四 SET 往診日数 ='" & IIf(IsDBNull(DT(0).Item("往診日数").ToString), 0, Val(DT(0).Item("往診日数").ToString)) & "' " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()

                            cm.CommandText = "UPDATE 様式第四 SET 往診医療機関名 =? " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' The source column is 医療機関名往診, and the target is 往診医療機関名.
                            cm.Parameters.AddWithValue("往診医療機関名", CStr(IIf(IsDBNull(DT(0).Item("医療機関名往診").ToString), "", DT(0).Item("医療機関名往診").ToString)))
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()

                            ' Same pattern as 往診日数, using the 通院日数 field of the lowest 22 record.
                            cm.CommandText = "UPDATE 様式第四 SET 通院日数 ='" & IIf(IsDBNull(DT(0).Item("通院日数").ToString), 0, Val(DT(0).Item("通院日数").ToString)) & "' " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()


                            cm.CommandText = "UPDATE 様式第四 SET 通院医療機関名 =? " & _
                                "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' The source column is 医療機関名通院, and the target is 通院医療機関名.
                            cm.Parameters.AddWithValue("通院医療機関名", CStr(IIf(IsDBNull(DT(0).Item("医療機関名通院").ToString), "", DT(0).Item("医療機関名通院").ToString)))
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()

                            cm.CommandText = "UPDATE 様式第四 SET 摘要 =? " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' 摘要 is copied as text, and a missing value becomes "".
                            cm.Parameters.AddWithValue("摘要", CStr(IIf(IsDBNull(DT(0).Item("摘要").ToString), "", DT(0).Item("摘要").ToString)))
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()

                            ' Recomputes the grid total exactly as for サービス単位数合計, with the same
                            ' per-step rounding into X.
                            X = 0
                            For i = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                X = X + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)
                            Next
                            ' The same grid total is stored as both 計画単位数 and 限度額管理対象単位数.
                            cm.CommandText = "UPDATE 様式第四 SET 計画単位数 ='" & Val(X) & "' " & _
                             "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' Val(X) passes the Long through unchanged, giving the same text as in
                            ' サービス単位数合計.
                            cm.ExecuteNonQuery()

                            cm.CommandText = "UPDATE 様式第四 SET 限度額管理対象単位数 ='" & Val(X) & "' " & _
                             "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()

                            ' With no codes ending in 9000, 限度額管理対象外単位数 keeps whatever it held
                            ' before.
                            If DT5.Rows.Count > 0 Then
                                ' Only the first 9000-ending group returned is written. Example:
                                ' 実績計 2 × 単位数 250 gives '500'.
                                cm.CommandText = "UPDATE 様式第四 SET 限度額管理対象外単位数 ='" & Val(DT5(0).Item("限度額管理対象外単位数").ToString) & "' " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()
                            End If

                            ' 計画単位数 and the limit totals as written just above.
                            DT1.Clear() : Da.Fill(DT1)
                            ' span now holds 計画単位数 rather than a grid product. A stored value
                            ' beyond the Integer range overflows and jumps to the Catch, and the
                            ' later updates are skipped.
                            If IsDBNull(DT1(0).Item("計画単位数").ToString) = True Then
                                span = 0
                            Else
                                span = Val(DT1(0).Item("計画単位数").ToString)
                            End If

                            If IsDBNull(DT1(0).Item("限度額管理対象単位数").ToString) = True Then
                                ' X2 and X3 are module-level Long fields also used by 保存, so their
                                ' values persist after this Sub ends.
                                X2 = 0
                            Else
                                X2 = Val(DT1(0).Item("限度額管理対象単位数").ToString)
                            End If

                            ' X2 and X3 are set here but not read before X2 is assigned again in
                            ' the 請求書 block.
                            If IsDBNull(DT1(0).Item("限度額管理対象外単位数").ToString) <> True Then
                                X3 = Val(DT1(0).Item("限度額管理対象外単位数").ToString)
                            Else
                                X3 = 0
                            End If

                            ' 給付単位数保険分 takes the 計画単位数 written above.
                            cm.CommandText = "UPDATE 様式第四 SET 給付単位数保険分 ='" & span & "' " & _
                             "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' span is concatenated as text, so 計画単位数 1200 becomes 給付単位数保険分 '1200'.
                            cm.ExecuteNonQuery()


                            ' The unit price is written only when 地域区分 has a row for type 22 and
                            ' the provider's 級地区分 for this month equals the one on 利用者登録. DT7(0)
                            ' throws when no provider row exists for this month.
                            If DT6.Rows.Count > 0 Then
                                ' The comparison is exact text. If the provider row and 利用者登録
                                ' differ, 単位数単価 keeps whatever it held before this call.
                                If DT7(0).Item("級地区分").ToString = 利用者登録.txt級地区分.Text Then
                                    ' The loop visits eight labels, and each pass tests only its
                                    ' own one. At most one UPDATE runs, and a 級地区分 outside these
                                    ' eight writes nothing.
                                    i = 1
                                    ' The branch for the provider's 級地区分 (1級地～7級地, その他) writes
                                    ' the 地域区分 column of that name.
                                    Do
                                        If i = 1 Then
                                            If DT7(0).Item("級地区分").ToString = "1級地" Then
                                                cm.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & _
                                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                                ' The price goes in as the column's ToString text,
                                                ' the single ? marker of this statement.
                                                cm.Parameters.AddWithValue("単位数単価", DT6.Rows(0).Item("1級地").ToString)
                                                cm.ExecuteNonQuery()
                                                cm.Parameters.Clear()
                                            End If
                                        End If
                                        If i = 2 Then
                                            If DT7(0).Item("級地区分").ToString = "2級地" Then
                                                cm.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & _
                                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                                cm.Parameters.AddWithValue("単位数単価", DT6.Rows(0).Item("2級地").ToString)
                                                cm.ExecuteNonQuery()
                                                cm.Parameters.Clear()
                                            End If
                                        End If
                                        If i = 3 Then
                                            If DT7(0).Item("級地区分").ToString = "3級地" Then
                                                cm.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & _
                                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                                cm.Parameters.AddWithValue("単位数単価", DT6.Rows(0).Item("3級地").ToString)
                                                cm.ExecuteNonQuery()
                                                cm.Parameters.Clear()
                                            End If
                                        End If
                                        If i = 4 Then
                                            If DT7(0).Item("級地区分").ToString = "4級地" Then
                                                cm.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & _
                                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                                cm.Parameters.AddWithValue("単位数単価", DT6.Rows(0).Item("4級地").ToString)
                                                cm.ExecuteNonQuery()
                                                cm.Parameters.Clear()
                                            End If
                                        End If
                                        If i = 5 Then
                                            If DT7(0).Item("級地区分").ToString = "5級地" Then
                                                cm.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & _
                                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                                cm.Parameters.AddWithValue("単位数単価", DT6.Rows(0).Item("5級地").ToString)
                                                cm.ExecuteNonQuery()
                                                cm.Parameters.Clear()
                                            End If
                                        End If
                                        If i = 6 Then
                                            If DT7(0).Item("級地区分").ToString = "6級地" Then
                                                cm.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & _
                                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                                cm.Parameters.AddWithValue("単位数単価", DT6.Rows(0).Item("6級地").ToString)
                                                cm.ExecuteNonQuery()
                                                cm.Parameters.Clear()
                                            End If
                                        End If
                                        If i = 7 Then
                                            If DT7(0).Item("級地区分").ToString = "7級地" Then
                                                cm.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & _
                                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                                cm.Parameters.AddWithValue("単位数単価", DT6.Rows(0).Item("7級地").ToString)
                                                cm.ExecuteNonQuery()
                                                cm.Parameters.Clear()
                                            End If
                                        End If
                                        If i = 8 Then
                                            If DT7(0).Item("級地区分").ToString = "その他" Then
                                                cm.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & _
                                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                                cm.Parameters.AddWithValue("単位数単価", DT6.Rows(0).Item("その他").ToString)
                                                cm.ExecuteNonQuery()
                                                cm.Parameters.Clear()
                                            End If
                                        End If
                                        ' After i reaches 9 the Loop Until test ends the loop,
                                        ' whether or not a price was written.
                                        i = i + 1
                                    Loop Until i > 8
                                End If
                            End If

                            ' Int truncates toward negative infinity, so a product of 11261.48 is
                            ' stored as 11261 and -2.5 would become -3. The unit price and units are those written
                            ' above.
                            DT1.Clear() : Da.Fill(DT1)
                            If IsDBNull(DT1(0).Item("単位数単価").ToString) = True Then
                                XT = 0
                            Else
                                ' Example: 給付単位数保険分 1000, 単位数単価 10.45 and 保険給付率 90 give Int(1000 ×
                                ' 10.45 × 0.9) = 9405. The price is used as stored, without Val.
                                XT = Int(IIf(IsDBNull(DT1(0).Item("給付単位数保険分").ToString), 0, Val(DT1(0).Item("給付単位数保険分").ToString)) * IIf(IsDBNull(DT1(0).Item("単位数単価").ToString), 0, DT1(0).Item("単位数単価")) * IIf(IsDBNull(DT1(0).Item("保険給付率").ToString * 100), 0, Val(DT1(0).Item("保険給付率").ToString) / 100))
                            End If

                            ' XT is a Long and goes in as quoted text. This value is read back as
                            ' 保険請求額保険分 in the later subtractions.
                            cm.CommandText = "UPDATE 様式第四 SET 保険請求額保険分 ='" & XT & "' " & _
                             "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()

                            If DT9.Rows.Count <> 0 Then
                                ' Only when 認定証公費負担者番号 starts with "12" is 利用者負担額公費分 overwritten.
                                ' Otherwise its earlier value stays and is still subtracted below.
                                If DT9(0).Item("認定証公費負担者番号").ToString Like "12*" Then
                                    If IsDBNull(DT9(0).Item("短期入所療養介護本人負担額").ToString) <> True Then
                                        ' The amount comes from the 公費給付 row for this month. A
                                        ' missing value gives Val("") = 0.
                                        cm.CommandText = "UPDATE 様式第四 SET 利用者負担額公費分 ='" & Val(DT9(0).Item("短期入所療養介護本人負担額").ToString) & "' " & _
                                         "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                        cm.ExecuteNonQuery()
                                    End If
                                End If
                            End If

                            ' 給付単位数公費分 gets the grid total. Each filled 負担者番号 then recomputes
                            ' 保険請求額公費分 into the same column. With more than one public expense,
                            ' the last filled one is what remains.
                            If DT9.Rows.Count <> 0 Then

                                'このページの計画単位数
                                X = 0
                                For i = 0 To 提供サービス_実績フォロー.DataGridView2.Rows.Count - 1
                                    X = X + Val(提供サービス_実績フォロー.DataGridView2.Rows(i).Cells(5).Value)
                                Next
                                cm.CommandText = "UPDATE 様式第四 SET 給付単位数公費分 ='" & X & "' " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cm.ExecuteNonQuery()

                                ' The re-read brings in the 給付単位数公費分 just written, which the three
                                ' formulas below multiply.
                                DT1.Clear() : Da.Fill(DT1)
                                ' The guard here is the 負担者番号 box, while the 公費日数 and rate steps
                                ' test the 受給者番号 boxes.
                                If 利用者登録.txt公費1負担者番号.Text <> "" Then
                                    If IsDBNull(DT1(0).Item("単位数単価").ToString) = True Then
                                        ' The result is the negative of the stored 利用者負担額公費分.
                                        ' Example: 500 gives −500.
                                        XT = Int((0 - IIf(IsDBNull(DT1(0).Item("利用者負担額公費分").ToString), 0, Val(DT1(0).Item("利用者負担額公費分").ToString))))
                                    Else

                                        ' Example: 1000 units × price 10 × (1×100 − 90)/100 − 0 =
                                        ' 1000. The text boxes are converted implicitly under
                                        ' Option Strict Off, so non-numeric or empty text throws
                                        ' and ends the block through the Catch.
                                        XT = Int(IIf(IsDBNull(DT1(0).Item("給付単位数公費分").ToString), 0, Val(DT1(0).Item("給付単位数公費分").ToString)) * IIf(IsDBNull(DT1(0).Item("単位数単価").ToString), 0, DT1(0).Item("単位数単価")) * ((Val(.txt公費1給付率.Text) * 100) - .txt保険給付率.Text) / 100 - IIf(IsDBNull(DT1(0).Item("利用者負担額公費分").ToString), 0, Val(DT1(0).Item("利用者負担額公費分").ToString)))

                                    End If

                                    ' Each filled 負担者番号 writes this same column, so a later block
                                    ' overwrites the earlier one.
                                    cm.CommandText = "UPDATE 様式第四 SET 保険請求額公費分 ='" & XT & "' " & _
                                     "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cm.ExecuteNonQuery()
                                End If

                                If 利用者登録.txt公費2負担者番号.Text <> "" Then
                                    If IsDBNull(DT1(0).Item("単位数単価").ToString) = True Then
                                        XT = Int((0 - IIf(IsDBNull(DT1(0).Item("利用者負担額公費分").ToString), 0, Val(DT1(0).Item("利用者負担額公費分").ToString))))
                                    Else

                                        ' Here txt公費2給付率 is multiplied without Val. Example: rate
                                        ' "1", 保険給付率 "90", 1000 units at price 10 and 負担 0 give
                                        ' 1000 × 10 × (100 − 90) / 100 = 1000.
                                        XT = Int((IIf(IsDBNull(DT1(0).Item("給付単位数公費分").ToString), 0, Val(DT1(0).Item("給付単位数公費分").ToString)) * IIf(IsDBNull(DT1(0).Item("単位数単価").ToString), 0, DT1(0).Item("単位数単価")) * ((.txt公費2給付率.Text * 100) - .txt保険給付率.Text) / 100) - IIf(IsDBNull(DT1(0).Item("利用者負担額公費分").ToString), 0, Val(DT1(0).Item("利用者負担額公費分").ToString)))
                                    End If

                                    cm.CommandText = "UPDATE 様式第四 SET 保険請求額公費分 ='" & XT & "' " & _
                                     "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cm.ExecuteNonQuery()
                                End If

                                If 利用者登録.txt公費3負担者番号.Text <> "" Then
                                    If IsDBNull(DT1(0).Item("単位数単価").ToString) = True Then
                                        XT = Int((0 - IIf(IsDBNull(DT1(0).Item("利用者負担額公費分").ToString), 0, Val(DT1(0).Item("利用者負担額公費分").ToString))))
                                    Else

                                        ' Same formula with txt公費3給付率. Empty text in either box
                                        ' throws and sends control to the Catch.
                                        XT = Int((IIf(IsDBNull(DT1(0).Item("給付単位数公費分").ToString), 0, Val(DT1(0).Item("給付単位数公費分").ToString)) * IIf(IsDBNull(DT1(0).Item("単位数単価").ToString), 0, DT1(0).Item("単位数単価")) * ((.txt公費3給付率.Text * 100) - .txt保険給付率.Text) / 100) - IIf(IsDBNull(DT1(0).Item("利用者負担額公費分").ToString), 0, Val(DT1(0).Item("利用者負担額公費分").ToString)))
                                    End If

                                    cm.CommandText = "UPDATE 様式第四 SET 保険請求額公費分 ='" & XT & "' " & _
                                     "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cm.ExecuteNonQuery()
                                End If

                            End If

                            ' The re-read makes the subtraction below use the 保険請求額保険分, 保険請求額公費分
                            ' and 利用者負担額公費分 values written above.
                            DT1.Clear() : Da.Fill(DT1)
                            ' Example: 1000 units × 10 = 10000, minus 保険分 9000, 公費分 1000 and 0
                            ' gives 0. The same inputs with 公費分 0 give 1000.
                            If IsDBNull(DT1(0).Item("単位数単価").ToString) = True Then
                                XT = 0
                            Else
                                ' The subtracted amounts are the claims written above.
                                XT = Int(IIf(IsDBNull(DT1(0).Item("給付単位数保険分").ToString), 0, Val(DT1(0).Item("給付単位数保険分").ToString)) * IIf(IsDBNull(DT1(0).Item("単位数単価").ToString), 0, Val(DT1(0).Item("単位数単価")))) - IIf(IsDBNull(DT1(0).Item("保険請求額保険分").ToString), 0, Val(DT1(0).Item("保険請求額保険分").ToString)) - IIf(IsDBNull(DT1(0).Item("保険請求額公費分").ToString), 0, Val(DT1(0).Item("保険請求額公費分").ToString)) - IIf(IsDBNull(DT1(0).Item("利用者負担額公費分").ToString), 0, Val(DT1(0).Item("利用者負担額公費分").ToString))
                            End If
                            ' A result of 1 or less, including any negative amount, is stored as
                            ' 0.
                            If XT <= 1 Then
                                XT = 0
                            Else
                                ' The same expression is evaluated again, so XT keeps the value
                                ' just computed when it exceeds 1.
                                XT = Int(IIf(IsDBNull(DT1(0).Item("給付単位数保険分").ToString), 0, Val(DT1(0).Item("給付単位数保険分").ToString)) * IIf(IsDBNull(DT1(0).Item("単位数単価").ToString), 0, Val(DT1(0).Item("単位数単価")))) - IIf(IsDBNull(DT1(0).Item("保険請求額保険分").ToString), 0, Val(DT1(0).Item("保険請求額保険分").ToString)) - IIf(IsDBNull(DT1(0).Item("保険請求額公費分").ToString), 0, Val(DT1(0).Item("保険請求額公費分").ToString)) - IIf(IsDBNull(DT1(0).Item("利用者負担額公費分").ToString), 0, Val(DT1(0).Item("利用者負担額公費分").ToString))
                            End If
                            ' This 利用者負担額保険分 is what the 請求書 block later reads as X3.
                            cm.CommandText = "UPDATE 様式第四 SET 利用者負担額保険分 ='" & XT & "' " & _
                                 "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()

                            ' These 28 values must follow the order of the ? markers above.
                            cm.CommandText = "UPDATE 様式第四 SET サービス内容1 =?, " & _
                               "サービス内容2 =?, " & _
                               "サービス内容3 =?, " & _
                               "サービス内容4 =?, " & _
                               "サービスコード1 =?, " & _
                               "サービスコード2 =?, " & _
                               "サービスコード3 =?, " & _
                               "サービスコード4 =?, " & _
                               "費用単価1 =?, " & _
                               "費用単価2 =?, " & _
                               "費用単価3 =?, " & _
                               "費用単価4 =?, " & _
                               "負担限度額1 =?, " & _
                               "負担限度額2 =?, " & _
                               "負担限度額3 =?, " & _
                               "負担限度額4 =?, " & _
                               "日数1 =?, " & _
                               "日数2 =?, " & _
                               "日数3 =?, " & _
                               "日数4 =?, " & _
                               "費用額1 =?, " & _
                               "費用額2 =?, " & _
                               "費用額3 =?, " & _
                               "費用額4 =?, " & _
                               "保険分1 =?, " & _
                               "保険分2 =?, " & _
                               "保険分3 =?, " & _
                               "保険分4 =? " & _
                               "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' The 28 values all come from DT(0), the lowest 22 record. Text
                            ' columns fall back to "", and the rest pass their text unchanged.
                            cm.Parameters.AddWithValue("サービス内容1", CStr(IIf(IsDBNull(DT(0).Item("サービス内容1").ToString), "", DT(0).Item("サービス内容1").ToString)))
                            cm.Parameters.AddWithValue("サービス内容2", CStr(IIf(IsDBNull(DT(0).Item("サービス内容2").ToString), "", DT(0).Item("サービス内容2").ToString)))
                            cm.Parameters.AddWithValue("サービス内容3", CStr(IIf(IsDBNull(DT(0).Item("サービス内容3").ToString), "", DT(0).Item("サービス内容3").ToString)))
                            cm.Parameters.AddWithValue("サービス内容4", CStr(IIf(IsDBNull(DT(0).Item("サービス内容4").ToString), "", DT(0).Item("サービス内容4").ToString)))
                            cm.Parameters.AddWithValue("サービスコード1", CStr(IIf(IsDBNull(DT(0).Item("サービスコード1").ToString), "", DT(0).Item("サービスコード1").ToString)))
                            cm.Parameters.AddWithValue("サービスコード2", CStr(IIf(IsDBNull(DT(0).Item("サービスコード2").ToString), "", DT(0).Item("サービスコード2").ToString)))
                            cm.Parameters.AddWithValue("サービスコード3", CStr(IIf(IsDBNull(DT(0).Item("サービスコード3").ToString), "", DT(0).Item("サービスコード3").ToString)))
                            cm.Parameters.AddWithValue("サービスコード4", CStr(IIf(IsDBNull(DT(0).Item("サービスコード4").ToString), "", DT(0).Item("サービスコード4").ToString)))
                            ' From 費用単価1 on, the fallback is 0, but the text stored in the record
                            ' is what is actually sent.
                            cm.Parameters.AddWithValue("費用単価1", CStr(IIf(IsDBNull(DT(0).Item("費用単価1").ToString), 0, DT(0).Item("費用単価1").ToString)))
                            cm.Parameters.AddWithValue("費用単価2", CStr(IIf(IsDBNull(DT(0).Item("費用単価2").ToString), 0, DT(0).Item("費用単価2").ToString)))
                            cm.Parameters.AddWithValue("費用単価3", CStr(IIf(IsDBNull(DT(0).Item("費用単価3").ToString), 0, DT(0).Item("費用単価3").ToString)))
                            cm.Parameters.AddWithValue("費用単価4", CStr(IIf(IsDBNull(DT(0).Item("費用単価4").ToString), 0, DT(0).Item("費用単価4").ToString)))
                            cm.Parameters.AddWithValue("負担限度額1", CStr(IIf(IsDBNull(DT(0).Item("負担限度額1").ToString), 0, DT(0).Item("負担限度額1").ToString)))
                            cm.Parameters.AddWithValue("負担限度額2", CStr(IIf(IsDBNull(DT(0).Item("負担限度額2").ToString), 0, DT(0).Item("負担限度額2").ToString)))
                            cm.Parameters.AddWithValue("負担限度額3", CStr(IIf(IsDBNull(DT(0).Item("負担限度額3").ToString), 0, DT(0).Item("負担限度額3").ToString)))
                            cm.Parameters.AddWithValue("負担限度額4", CStr(IIf(IsDBNull(DT(0).Item("負担限度額4").ToString), 0, DT(0).Item("負担限度額4").ToString)))
                            cm.Parameters.AddWithValue("日数1", CStr(IIf(IsDBNull(DT(0).Item("日数1").ToString), 0, DT(0).Item("日数1").ToString)))
                            cm.Parameters.AddWithValue("日数2", CStr(IIf(IsDBNull(DT(0).Item("日数2").ToString), 0, DT(0).Item("日数2").ToString)))
                            cm.Parameters.AddWithValue("日数3", CStr(IIf(IsDBNull(DT(0).Item("日数3").ToString), 0, DT(0).Item("日数3").ToString)))
                            cm.Parameters.AddWithValue("日数4", CStr(IIf(IsDBNull(DT(0).Item("日数3").ToString), 0, DT(0).Item("日数4").ToString)))
                            cm.Parameters.AddWithValue("費用額1", CStr(IIf(IsDBNull(DT(0).Item("費用額1").ToString), 0, DT(0).Item("費用額1").ToString)))
                            cm.Parameters.AddWithValue("費用額2", CStr(IIf(IsDBNull(DT(0).Item("費用額2").ToString), 0, DT(0).Item("費用額2").ToString)))
                            cm.Parameters.AddWithValue("費用額3", CStr(IIf(IsDBNull(DT(0).Item("費用額3").ToString), 0, DT(0).Item("費用額3").ToString)))
                            cm.Parameters.AddWithValue("費用額4", CStr(IIf(IsDBNull(DT(0).Item("費用額4").ToString), 0, DT(0).Item("費用額4").ToString)))
                            cm.Parameters.AddWithValue("保険分1", CStr(IIf(IsDBNull(DT(0).Item("保険分1").ToString), 0, DT(0).Item("保険分1").ToString)))
                            cm.Parameters.AddWithValue("保険分2", CStr(IIf(IsDBNull(DT(0).Item("保険分2").ToString), 0, DT(0).Item("保険分2").ToString)))
                            cm.Parameters.AddWithValue("保険分3", CStr(IIf(IsDBNull(DT(0).Item("保険分3").ToString), 0, DT(0).Item("保険分3").ToString)))
                            cm.Parameters.AddWithValue("保険分4", CStr(IIf(IsDBNull(DT(0).Item("保険分4").ToString), 0, DT(0).Item("保険分4").ToString)))
                            ' After this statement the list is cleared, so the 公費 blocks start
                            ' with no parameters.
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()

                            ' All three 公費 blocks copy the same 公費日数1-4 and 公費分1-4 fields from DT.
                            ' They differ only in the target columns and in which 受給者番号 box must
                            ' be filled.
                            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                                cm.CommandText = "UPDATE 様式第四 SET 公費日数11 =?, " & _
                                   "公費日数12 =?, " & _
                                   "公費日数13 =?, " & _
                                   "公費日数14 =?, " & _
                                   "公費分11 =?, " & _
                                   "公費分12 =?, " & _
                                   "公費分13 =?, " & _
                                   "公費分14 =? " & _
                                   "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                ' The first 公費 block writes into the 11-14 columns.
                                cm.Parameters.AddWithValue("公費日数11", CStr(IIf(IsDBNull(DT(0).Item("公費日数1").ToString), "", DT(0).Item("公費日数1").ToString)))
                                cm.Parameters.AddWithValue("公費日数12", CStr(IIf(IsDBNull(DT(0).Item("公費日数2").ToString), 0, DT(0).Item("公費日数2").ToString)))
                                cm.Parameters.AddWithValue("公費日数13", CStr(IIf(IsDBNull(DT(0).Item("公費日数3").ToString), 0, DT(0).Item("公費日数3").ToString)))
                                cm.Parameters.AddWithValue("公費日数14", CStr(IIf(IsDBNull(DT(0).Item("公費日数4").ToString), 0, DT(0).Item("公費日数4").ToString)))
                                cm.Parameters.AddWithValue("公費分11", CStr(IIf(IsDBNull(DT(0).Item("公費分1").ToString), 0, DT(0).Item("公費分1").ToString)))
                                cm.Parameters.AddWithValue("公費分12", CStr(IIf(IsDBNull(DT(0).Item("公費分2").ToString), 0, DT(0).Item("公費分2").ToString)))
                                cm.Parameters.AddWithValue("公費分13", CStr(IIf(IsDBNull(DT(0).Item("公費分3").ToString), 0, DT(0).Item("公費分3").ToString)))
                                cm.Parameters.AddWithValue("公費分14", CStr(IIf(IsDBNull(DT(0).Item("公費分4").ToString), 0, DT(0).Item("公費分4").ToString)))
                                cm.ExecuteNonQuery()
                                cm.Parameters.Clear()
                            End If

                            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                                cm.CommandText = "UPDATE 様式第四 SET 公費日数21 =?, " & _
                                   "公費日数22 =?, " & _
                                   "公費日数23 =?, " & _
                                   "公費日数24 =?, " & _
                                   "公費分21 =?, " & _
                                   "公費分22 =?, " & _
                                   "公費分23 =?, " & _
                                   "公費分24 =? " & _
                                   "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                ' The second block writes the same source values into the 21-24
                                ' columns.
                                cm.Parameters.AddWithValue("公費日数21", CStr(IIf(IsDBNull(DT(0).Item("公費日数1").ToString), 0, DT(0).Item("公費日数1").ToString)))
                                cm.Parameters.AddWithValue("公費日数22", CStr(IIf(IsDBNull(DT(0).Item("公費日数2").ToString), 0, DT(0).Item("公費日数2").ToString)))
                                cm.Parameters.AddWithValue("公費日数23", CStr(IIf(IsDBNull(DT(0).Item("公費日数3").ToString), 0, DT(0).Item("公費日数3").ToString)))
                                cm.Parameters.AddWithValue("公費日数24", CStr(IIf(IsDBNull(DT(0).Item("公費日数4").ToString), 0, DT(0).Item("公費日数4").ToString)))
                                cm.Parameters.AddWithValue("公費分21", CStr(IIf(IsDBNull(DT(0).Item("公費分1").ToString), 0, DT(0).Item("公費分1").ToString)))
                                cm.Parameters.AddWithValue("公費分22", CStr(IIf(IsDBNull(DT(0).Item("公費分2").ToString), 0, DT(0).Item("公費分2").ToString)))
                                cm.Parameters.AddWithValue("公費分23", CStr(IIf(IsDBNull(DT(0).Item("公費分3").ToString), 0, DT(0).Item("公費分3").ToString)))
                                cm.Parameters.AddWithValue("公費分24", CStr(IIf(IsDBNull(DT(0).Item("公費分4").ToString), 0, DT(0).Item("公費分4").ToString)))
                                cm.ExecuteNonQuery()
                                cm.Parameters.Clear()
                            End If

                            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                                cm.CommandText = "UPDATE 様式第四 SET 公費日数31 =?, " & _
                                   "公費日数32 =?, " & _
                                   "公費日数33 =?, " & _
                                   "公費日数34 =?, " & _
                                   "公費分31 =?, " & _
                                   "公費分32 =?, " & _
                                   "公費分33 =?, " & _
                                   "公費分34 =? " & _
                                   "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                ' The third block writes the same source values into the 31-34
                                ' columns.
                                cm.Parameters.AddWithValue("公費日数31", CStr(IIf(IsDBNull(DT(0).Item("公費日数1").ToString), 0, DT(0).Item("公費日数1").ToString)))
                                cm.Parameters.AddWithValue("公費日数32", CStr(IIf(IsDBNull(DT(0).Item("公費日数2").ToString), 0, DT(0).Item("公費日数2").ToString)))
                                cm.Parameters.AddWithValue("公費日数33", CStr(IIf(IsDBNull(DT(0).Item("公費日数3").ToString), 0, DT(0).Item("公費日数3").ToString)))
                                cm.Parameters.AddWithValue("公費日数34", CStr(IIf(IsDBNull(DT(0).Item("公費日数4").ToString), 0, DT(0).Item("公費日数4").ToString)))
                                cm.Parameters.AddWithValue("公費分31", CStr(IIf(IsDBNull(DT(0).Item("公費分1").ToString), 0, DT(0).Item("公費分1").ToString)))
                                cm.Parameters.AddWithValue("公費分32", CStr(IIf(IsDBNull(DT(0).Item("公費分2").ToString), 0, DT(0).Item("公費分2").ToString)))
                                cm.Parameters.AddWithValue("公費分33", CStr(IIf(IsDBNull(DT(0).Item("公費分3").ToString), 0, DT(0).Item("公費分3").ToString)))
                                cm.Parameters.AddWithValue("公費分34", CStr(IIf(IsDBNull(DT(0).Item("公費分4").ToString), 0, DT(0).Item("公費分4").ToString)))
                                cm.ExecuteNonQuery()
                                cm.Parameters.Clear()
                            End If
                            ' These 10 values must follow the order of the ? markers above.
                            cm.CommandText = "UPDATE 様式第四 SET " & _
                               "利用者負担額1 =?, " & _
                               "利用者負担額2 =?, " & _
                               "利用者負担額3 =?, " & _
                               "利用者負担額4 =?, " & _
                               "費用額合計 =?, " & _
                               "公費分合計 =?, " & _
                               "利用者負担額合計 =?, " & _
                               "保険分請求額 =?, " & _
                               "公費分請求額 =?, " & _
                               "公費分本人負担月額 =? " & _
                               "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' These ten totals are copied from the 介護記録マスタ record as stored.
                            ' Nothing in this Sub recomputes them.
                            cm.Parameters.AddWithValue("利用者負担額1", CStr(IIf(IsDBNull(DT(0).Item("利用者負担額1").ToString), 0, DT(0).Item("利用者負担額1").ToString)))
                            cm.Parameters.AddWithValue("利用者負担額2", CStr(IIf(IsDBNull(DT(0).Item("利用者負担額2").ToString), 0, DT(0).Item("利用者負担額2").ToString)))
                            cm.Parameters.AddWithValue("利用者負担額3", CStr(IIf(IsDBNull(DT(0).Item("利用者負担額3").ToString), 0, DT(0).Item("利用者負担額3").ToString)))
                            cm.Parameters.AddWithValue("利用者負担額4", CStr(IIf(IsDBNull(DT(0).Item("利用者負担額4").ToString), 0, DT(0).Item("利用者負担額4").ToString)))
                            cm.Parameters.AddWithValue("費用額合計", CStr(IIf(IsDBNull(DT(0).Item("費用額合計").ToString), 0, DT(0).Item("費用額合計").ToString)))
                            cm.Parameters.AddWithValue("公費分合計", CStr(IIf(IsDBNull(DT(0).Item("公費分合計").ToString), 0, DT(0).Item("公費分合計").ToString)))
                            cm.Parameters.AddWithValue("利用者負担額合計", CStr(IIf(IsDBNull(DT(0).Item("利用者負担額合計").ToString), 0, DT(0).Item("利用者負担額合計").ToString)))
                            cm.Parameters.AddWithValue("保険分請求額", CStr(IIf(IsDBNull(DT(0).Item("保険分請求額").ToString), 0, DT(0).Item("保険分請求額").ToString)))
                            cm.Parameters.AddWithValue("公費分請求額", CStr(IIf(IsDBNull(DT(0).Item("公費分請求額").ToString), 0, DT(0).Item("公費分請求額").ToString)))
                            cm.Parameters.AddWithValue("公費分本人負担月額", CStr(IIf(IsDBNull(DT(0).Item("公費分本人負担月額").ToString), 0, DT(0).Item("公費分本人負担月額").ToString)))
                            ' The list is cleared so the 特定治療 statement's single marker gets the
                            ' only parameter.
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()

                            ' DT1 was last re-read before the 利用者負担額保険分 step, so this 合計 is the
                            ' one written from the five treatment counts.
                            If IsDBNull(DT1(0).Item("合計").ToString) Then
                                X = 0
                            Else
                                X = Val(DT1(0).Item("合計").ToString)
                            End If
                            ' X is 合計. Only 保険分特定治療給付率 is a ? parameter; the
                            ' other values are concatenated. Example with X 35, 保険給付率 90 and
                            ' 公費1給付率 1: 請求額 35×10×90/100 = 315; 利用者負担額 350 − 315 − 35 = 0; 公費分請求額
                            ' 35×10×(100−90)/100 = 35; 公費分利用者負担額 35 − 35 = 0.
                            cm.CommandText = "UPDATE 様式第四 SET 保険分特定治療給付単位数='" & X & _
                                                  "', 保険分特定治療給付率=?" & _
                                                  ", 保険分特定治療請求額='" & X * 10 * .txt保険給付率.Text / 100 & _
                                                  "', 保険分特定治療利用者負担額='" & (X * 10) - X * 10 * .txt保険給付率.Text / 100 - X & _
                                                  "', 公費分特定治療給付単位数='" & X & _
                                                  "', 公費分特定治療給付率='" & Val(.txt公費1給付率.Text) * 100 & _
                                                  "', 公費分特定治療請求額='" & X * 10 * ((Val(.txt公費1給付率.Text) * 100) - .txt保険給付率.Text) / 100 & _
                                                  "', 公費分特定治療利用者負担額='" & X - X * 10 * ((Val(.txt公費1給付率.Text) * 100) - .txt保険給付率.Text) / 100 & _
                                                  "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' 保険分特定治療給付率 receives the 保険給付率 box text as typed, without conversion.
                            cm.Parameters.AddWithValue("保険分特定治療給付率", CStr(.txt保険給付率.Text))
                            ' If txt保険給付率 or txt公費1給付率 holds non-numeric text, building the
                            ' statement above throws first, and this line is never reached.
                            cm.ExecuteNonQuery()
                            cm.Parameters.Clear()

                        Catch ex As Exception
                            ' The error is only shown. The 請求書 block below still runs.
                            MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                        End Try
                    End Using
                End With
            End If

            ' This block runs whether or not the block above succeeded. It needs a 請求書 row
            ' matching the two-digit key built earlier. It reads DT1 again, so the amounts it
            ' copies are those written above. With no 様式第四 row it fails at the first DT1
            ' read and reaches the Catch.
            DT1.Clear() : Da.Fill(DT1)
            ' DT20 was filled before any update. Only its row count is used, to let this block
            ' run.
            If DT20.Rows.Count > 0 Then

                '請求書更新
                Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        ' A fresh command on a fresh connection. Nothing from the 様式第四 block's
                        ' command carries over.
                        Dim cm As OleDbCommand = cn.CreateCommand()      'インスタンスの生成

                        ' The 請求書 statements share this one open connection, and End Using closes
                        ' it.
                        cn.Open()

                        ' The WHERE has no month condition, so every 請求書 row for this 整理番号 is
                        ' changed. 作成日付 uses the current culture's short date format.
                        cm.CommandText = "UPDATE 請求書 SET ファイル名 =?, " & _
                                "作成日付 ='" & Date.Now.ToShortDateString & "', " & _
                                "サービス提供年月 =? " & _
                                    "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' The name and month text go directly after "様式第四(" with no separator,
                        ' e.g. a name followed by a month such as H27/04.
                        cm.Parameters.AddWithValue("ファイル名", "様式第四(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")")
                        ' The same two-digit key the row is found by, e.g. "27/04".
                        cm.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2))
                        cm.ExecuteNonQuery()
                        cm.Parameters.Clear()

                        ' Only 公費1負担者番号 is consulted here. The second and third numbers do not
                        ' affect 法別 in this block.
                        If IsDBNull(DT1(0).Item("公費1負担者番号").ToString) Then
                            cm.CommandText = "UPDATE 請求書 SET 法別 ='0' " & _
                              "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        Else
                            ' Left 2 followed by Val: a number starting with "12" gives 12, and an
                            ' empty value gives 0.
                            cm.CommandText = "UPDATE 請求書 SET 法別 ='" & Val(Left((DT1(0).Item("公費1負担者番号").ToString), 2)) & "' " & _
                              "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If

                        ' 件数 is set to 1 on every 請求書 row of this 整理番号.
                        cm.CommandText = "UPDATE 請求書 SET 件数 ='1' " & _
                               "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()

                        ' In SQL the column is 単位数・点数, and it takes 計画単位数 as re-read into DT1. A
                        ' missing value gives '0'.
                        cm.CommandText = "UPDATE 請求書 SET 単位数・点数 ='" & Val(DT1(0).Item("計画単位数").ToString) & "' " & _
                               "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()

                        ' X1 and X3 go through Val directly, so a missing value gives 0.
                        X1 = Val(DT1(0).Item("保険請求額保険分").ToString)

                        If IsDBNull(DT1(0).Item("保険請求額公費分").ToString) <> True Then
                            ' X2 is refreshed from the stored 保険請求額公費分. The earlier value from the
                            ' 様式第四 block is replaced.
                            X2 = Val(DT1(0).Item("保険請求額公費分").ToString)
                        Else
                            X2 = 0
                        End If

                        ' X3 is the 利用者負担額保険分 written near the end of the 様式第四 block, or 0 when
                        ' none is stored.
                        X3 = Val(DT1(0).Item("利用者負担額保険分").ToString)
                        ' 費用合計 is the three amounts together, 保険請求額 the insurance claim X1.
                        ' With X1 9000, X2 500 and X3 1000, they are 10500 and 9000.
                        cm.CommandText = "UPDATE 請求書 SET 費用合計 ='" & Int(X1 + X2 + X3) & "' " & _
                                            "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()

                        cm.CommandText = "UPDATE 請求書 SET 保険請求額 ='" & X1 & "' " & _
                                            "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()

                        ' 公費請求額 takes X2 unless the 公費1負担者番号 test selects the literal 0.
                        If IsDBNull(DT1(0).Item("公費1負担者番号").ToString) <> True Then
                            cm.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & X2 & "' " & _
                                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        Else
                            cm.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' " & _
                                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cm.ExecuteNonQuery()
                        End If

                        ' 利用者負担額 is the last value written. A failure on any earlier statement
                        ' leaves this and the later columns unchanged.
                        cm.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & X3 & "' " & _
                                                "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cm.ExecuteNonQuery()

                    Catch ex As Exception
                        ' The message is the only report. End Using then closes cn, and the Sub
                        ' returns with the updates made so far in place.
                        MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                    End Try
                End Using
            End If
        End If

    End Sub


End Module
