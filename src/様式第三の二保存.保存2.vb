' Writes a client's short-stay claim form row in 様式第三 and the matching invoice row in 請求書, in the
' Access database at a fixed path. 保存2 first fills ten result tables, most of them keyed by the
' 整理番号, name and month shown on 提供サービス_実績フォロー. It then issues a long series of UPDATEs whose
' values come from three sources: the registration form 利用者登録, the service record rows, and the
' 様式第三 row as it stood before the call. The invoice step runs after the form step whether that
' step was skipped, failed part way or finished, and it reads the same pre-call snapshot of 様式第三.
' SQL文字列 doubles the quotes in every text value spliced into the statements.
Partial Module 様式第三の二保存
    ''' <summary>
    ''' Saves the short-stay claim form and its invoice row for the client shown on 提供サービス_実績フォロー.
    ''' It does nothing unless the service code starts with 24.
    ''' </summary>
    Public Sub 保存2()

        ' ConString1 is shared by all ten adapters below and is used only for reading. Each write
        ' later goes through its own connection in a separate Using block, so every read has
        ' finished before any write connection is opened.
        Dim ConString1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Procedure locals start at 0 on every call, so the totals never carry over between saves.
        Dim 実績計 As Integer
        Dim 計 As Integer

        ' In VB Like, * matches any run of characters, so "241111" passes and "211111" does not.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "24*" Then
            ' These Integers are reused as scratch values across steps. 単位数 first holds the
            ' plan-unit sum, then the stored 計画単位数, and in the invoice step the stored user share.
            ' 利用者数単位数保険分 first holds the stored limit-managed units and later the stored insurance
            ' claim. 公費請求額 holds the public claim, then the user share, then the stored public
            ' claim.
            Dim 単位数 As Integer
            Dim 利用者数単位数保険分 As Integer
            Dim 単位数保険分 As Integer
            Dim 公費請求額 As Integer

            ' Val reads leading digits only. "12abc" gives 12, and an empty box gives 0, so the
            ' query then matches 整理番号 = 0.
            Dim DbAdapter1 = New OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ConString1)
            ' Row 0 of this name lookup supplies only 保険給付率. The match is on the displayed name,
            ' not on 整理番号, so two clients with the same name both come back and whichever row is
            ' returned first is used.
            Dim DbAdapter2 = New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名='" & SQL文字列(提供サービス_実績フォロー.氏名.Text) & "')", ConString1)
            ' A non-empty result here gates every public-expense step below. Its row 0 supplies
            ' 認定証公費負担者番号 and 短期入所生活介護本人負担額. The month is compared as the exact text shown in
            ' cbo実施年月, so any difference in that text finds no row.
            Dim DbAdapter3 = New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号  Where (共通項目.氏名) = '" & SQL文字列(提供サービス_実績フォロー.氏名.Text) & "' And (公費給付.実施年月)='" & SQL文字列(提供サービス_実績フォロー.cbo実施年月.Text) & "' AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 共通項目.氏名;", ConString1)
            ' Queries sent through the Jet OLE DB provider use ANSI wildcards, so '24%' matches
            ' every service code starting with 24.
            Dim DbAdapter4 = New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = '" & SQL文字列(提供サービス_実績フォロー.氏名.Text) & "') And ((介護記録マスタ.サービスコード) Like '24%'))ORDER BY 介護記録マスタ.サービスコード;", ConString1)
            ' Every row of this result feeds the three unit loops below, each of which adds 実績計 ×
            ' 合成単位数 per row. The rows are chosen by client name and the '24%' code pattern, not by
            ' 整理番号.
            Dim DbAdapter5 = New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = '" & SQL文字列(提供サービス_実績フォロー.氏名.Text) & "') And ((介護記録サブ.サービスコード) Like '24%'))ORDER BY 介護記録サブ.サービスコード;", ConString1)
            ' Returns one summed row per service code and 整理番号 group. The limit-managed step later
            ' adds all group sums together, so several service codes in one month are combined
            ' there.
            Dim DbAdapter6 = New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING (((介護記録サブ.サービスコード) Like '24*') AND ((Val(介護記録サブ.整理番号))='" & SQL文字列(提供サービス_実績フォロー.txt整理番号.Text) & "'));", ConString1)
            ' Unlike the query above, this one sums 実績計 × 単位数 rather than 合成単位数. The subtraction
            ' in the limit-managed step therefore takes one total built on 合成単位数 and removes one
            ' built on 単位数.
            Dim DbAdapter7 = New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM (介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING (((Val(介護記録サブ.整理番号))='" & SQL文字列(提供サービス_実績フォロー.txt整理番号.Text) & "') AND ((介護記録サブ.サービスコード) Like '*9000'));", ConString1)
            ' No client or month filter applies here, so every client gets the same 地域区分 row. Its
            ' columns 特別区, 特甲地, 甲地, 乙地 and その他 each hold a unit price, and the provider's area
            ' class picks one of them.
            Dim DbAdapter8 = New OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=24));", ConString1)
            ' Row 0's 級地区分 picks which 地域区分 column becomes the unit price. Both filter values are
            ' quoted, so 整理番号 is compared here as text, while most other queries compare it with
            ' the Val number.
            Dim DbAdapter9 = New OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月='" & SQL文字列(提供サービス_実績フォロー.cbo実施年月.Text) & "' AND ((整理番号)='" & SQL文字列(提供サービス_実績フォロー.txt整理番号.Text) & "')", ConString1)
            ' The invoice month key joins characters 2–3 of the month text, a slash, and its last
            ' two characters. For a six-character text these last two are the same characters that
            ' the new invoice row takes from positions 5–6, so the lookup and the stored value
            ' agree.
            Dim DbAdapter10 = New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月='" & SQL文字列(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) & "/" & SQL文字列(Right(提供サービス_実績フォロー.cbo実施年月.Text, 2)) & "'AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), ConString1)
            ' Each DataTable gets its columns from its query's result. The column names indexed
            ' below must therefore match the SELECT lists, or the DataRow lookup throws.
            Dim DbTable1 = New DataTable
            Dim DbTable2 = New DataTable
            Dim DbTable3 = New DataTable
            Dim DbTable4 = New DataTable
            Dim DbTable5 = New DataTable
            Dim DbTable6 = New DataTable
            Dim DbTable7 = New DataTable
            Dim DbTable8 = New DataTable
            Dim DbTable9 = New DataTable
            Dim DbTable10 = New DataTable
            ' Fill opens ConString1 when it is closed and closes it again afterwards, so the
            ' connection needs no explicit Open.
            DbAdapter1.Fill(DbTable1)
            ' These Fill calls sit outside any Try. A failing Fill, such as a missing database
            ' file, raises out of 保存2 before any UPDATE has run.
            DbAdapter2.Fill(DbTable2)
            DbAdapter3.Fill(DbTable3)
            DbAdapter4.Fill(DbTable4)
            DbAdapter5.Fill(DbTable5)
            DbAdapter6.Fill(DbTable6)
            DbAdapter7.Fill(DbTable7)
            DbAdapter8.Fill(DbTable8)
            DbAdapter9.Fill(DbTable9)
            DbAdapter10.Fill(DbTable10)

            ' Rows.Count converts to Boolean, and any nonzero count is True. Only UPDATEs follow,
            ' so without an existing 様式第三 row nothing is inserted.
            If DbTable1.Rows.Count Then
                ' Values come from the default form instance. If that form has not been created
                ' yet, a new instance with its initial control values is used.
                Dim 利用者登録 = My.Forms.利用者登録
                ' Using disposes this connection even when the Catch below handles an error.
                Using ConString As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    ' No transaction wraps these statements, and each ExecuteNonQuery commits on
                    ' its own. A failure part way leaves every earlier UPDATE in place and skips
                    ' the rest of this block.
                    Try
                        ' One command object serves every statement in this block, and only its
                        ' CommandText changes between executions. Each assignment must be followed
                        ' by its own ExecuteNonQuery, or the text is replaced unexecuted.
                        Dim Insert1 = ConString.CreateCommand
                        ' Open has to come before the first ExecuteNonQuery. Because it sits
                        ' inside the Try, a file that cannot be opened shows the message and skips
                        ' the whole form step, and the invoice step below still runs.
                        ConString.Open()

                        ' Copies the client-registration fields from 利用者登録 into the form row
                        ' matched by 整理番号. Each IIf yields the box text either way, so an empty
                        ' box stores ''. Every value is a quoted literal, so date and number
                        ' columns receive text, and SQL文字列 doubles any apostrophe in a name so it
                        ' cannot end the literal early.
                        Insert1.CommandText = "UPDATE 様式第三 SET 公費1負担者番号='" & SQL文字列(IIf(利用者登録.txt公費1負担者番号.Text = "", "", 利用者登録.txt公費1負担者番号.Text)) & "', " & "公費1受給者番号='" & SQL文字列(IIf(利用者登録.txt公費1受給者番号.Text = "", "", 利用者登録.txt公費1受給者番号.Text)) & "', " & "公費2負担者番号='" & SQL文字列(IIf(利用者登録.txt公費2負担者番号.Text = "", "", 利用者登録.txt公費2負担者番号.Text)) & "', " & "公費2受給者番号='" & SQL文字列(IIf(利用者登録.txt公費2受給者番号.Text = "", "", 利用者登録.txt公費2受給者番号.Text)) & "', " & "公費3負担者番号='" & SQL文字列(IIf(利用者登録.txt公費3負担者番号.Text = "", "", 利用者登録.txt公費3負担者番号.Text)) & "', " & "公費3受給者番号='" & SQL文字列(IIf(利用者登録.txt公費3受給者番号.Text = "", "", 利用者登録.txt公費3受給者番号.Text)) & "', " & "被保険者番号='" & SQL文字列(IIf(利用者登録.txt被保険者番号.Text = "", "", 利用者登録.txt被保険者番号.Text)) & "', " & "フリガナ='" & SQL文字列(IIf(利用者登録.よみ.Text = "", "", 利用者登録.よみ.Text)) & "', " & "氏名='" & SQL文字列(IIf(利用者登録.氏名.Text = "", "", 利用者登録.氏名.Text)) & "', " & "生年月日 ='" & SQL文字列(IIf(利用者登録.txt生年月日.Text = "", "", 利用者登録.txt生年月日.Text)) & "', " & "性別= '" & SQL文字列(IIf(利用者登録.cbo性別.Text = "", "", 利用者登録.cbo性別.Text)) & "', " & "要介護状態区分= '" & SQL文字列(IIf(利用者登録.cbo介護区分.Text = "", "", 利用者登録.cbo介護区分.Text)) & "', " & "認定有効期間開始 ='" & SQL文字列(IIf(利用者登録.txt認定有効期間開始.Text = "", "", 利用者登録.txt認定有効期間開始.Text)) & "', " & "認定有効期間終了 ='" & SQL文字列(IIf(利用者登録.txt認定有効期間終了.Text = "", "", 利用者登録.txt認定有効期間終了.Text)) & "', " & "実施年月 ='" & SQL文字列(IIf(利用者登録.cbo実施年月.Text = "", "", 利用者登録.cbo実施年月.Text)) & "', " &
            "保険者番号 ='" & SQL文字列(IIf(利用者登録.保険者番号.Text = "", "", 利用者登録.保険者番号.Text)) & "', " & "請求事業者事業所番号 ='" & SQL文字列(IIf(利用者登録.居宅サービス業者番号.Text = "", "", 利用者登録.居宅サービス業者番号.Text)) & "', " & "請求事業者事業所名称 ='" & SQL文字列(IIf(利用者登録.居宅サービス業者事業所名.Text = "", "", 利用者登録.居宅サービス業者事業所名.Text)) & "', " & "請求事業者郵便番号 ='" & SQL文字列(IIf(利用者登録.郵便番号.Text = "", "", 利用者登録.郵便番号.Text)) & "', " & "請求事業者連絡先 ='" & SQL文字列(IIf(利用者登録.居宅サービス業者事業所連絡先.Text = "", "", 利用者登録.居宅サービス業者事業所連絡先.Text)) & "', " & "居宅サービス計画 ='" & IIf(利用者登録.opt居宅介護支援事業所作成.Checked = True, "", "居宅介護支援事業者作成").ToString & "', " & "居宅サービス計画 ='" & IIf(利用者登録.opt自己作成.Checked = True, "", "被保険者自己作成").ToString & "', " & "居宅サービス計画事業所番号 ='" & SQL文字列(IIf(利用者登録.cbo介護支援事業所番号.Text = "", "", 利用者登録.cbo介護支援事業所番号.Text)) & "', " & "居宅サービス計画事業所名称 ='" & SQL文字列(IIf(利用者登録.介護支援事業所.Text = "", "", 利用者登録.介護支援事業所.Text)) & "', " & "入所年月日 ='" & SQL文字列(IIf(利用者登録.txt入所日.Text = "", "", 利用者登録.txt入所日.Text)) & "', " & "退所年月日 ='" & SQL文字列(IIf(利用者登録.txt退所日.Text = "", "", 利用者登録.txt退所日.Text)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        ' An empty DbTable4 makes the (0) index throw, which ends this block
                        ' through the Catch.
                        Insert1.CommandText = "UPDATE 様式第三 SET 短期入所実日数 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("予定計").ToString), "", DbTable4(0)("予定計").ToString)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        ' The stored 保険給付率 is a percentage, and the form column gets it as it is.
                        ' For example, 1 is written as '100' and 90 as 90. Comparing the text
                        ' with 1 converts it to Double, so non-numeric text throws into the Catch.
                        If DbTable2(0)("保険給付率").ToString = 1 Then
                            Insert1.CommandText = "UPDATE 様式第三 SET 保険給付率 ='100' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        Else
                            ' Val reads the stored text, so a value such as "0.9" is written
                            ' unchanged as '0.9'. Only the exact value 1 is mapped to '100' by the
                            ' branch above.
                            Insert1.CommandText = "UPDATE 様式第三 SET 保険給付率 ='" & Val(IIf(IsDBNull(DbTable2(0)("保険給付率").ToString), 0, DbTable2(0)("保険給付率").ToString)) & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If

                        ' Public rates are written only when a 公費給付 row exists for this name,
                        ' month and number. Without one, the three rate columns keep whatever they
                        ' held before.
                        If DbTable3.Rows.Count Then
                            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                                ' An empty rate box makes this comparison throw while converting
                                ' "" to Double, which ends the remaining updates through the
                                ' Catch. Rates 2 and 3 are only written when slot 1 has a
                                ' recipient number.
                                If 利用者登録.txt公費1給付率.Text = 1 Then
                                    Insert1.CommandText = "UPDATE 様式第三 SET 公費1給付率 ='100' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Insert1.ExecuteNonQuery()
                                Else
                                    ' Here the box holds a fraction and is scaled to a percentage:
                                    ' "0.5" gives Val 0.5 × 100 = 50, written as '50'. Val stops
                                    ' at the first character it cannot read, so "0.5x" also gives
                                    ' 50.
                                    Insert1.CommandText = "UPDATE 様式第三 SET 公費1給付率 ='" & Val(IIf(IsDBNull(利用者登録.txt公費1給付率.Text), 0, 利用者登録.txt公費1給付率.Text)) * 100 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Insert1.ExecuteNonQuery()
                                End If

                                ' Unlike slot 1, slots 2 and 3 compare through Val. An empty box
                                ' gives 0, takes the Else branch and stores 0 × 100 = '0' instead
                                ' of throwing.
                                If Val(利用者登録.txt公費2給付率.Text) = 1 Then
                                    Insert1.CommandText = "UPDATE 様式第三 SET 公費2給付率 ='100' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Insert1.ExecuteNonQuery()
                                Else
                                    Insert1.CommandText = "UPDATE 様式第三 SET 公費2給付率 ='" & Val(IIf(IsDBNull(利用者登録.txt公費2給付率.Text), 0, 利用者登録.txt公費2給付率.Text)) * 100 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Insert1.ExecuteNonQuery()
                                End If

                                If Val(利用者登録.txt公費3給付率.Text) = 1 Then
                                    Insert1.CommandText = "UPDATE 様式第三 SET 公費3給付率 ='100' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Insert1.ExecuteNonQuery()
                                Else
                                    Insert1.CommandText = "UPDATE 様式第三 SET 公費3給付率 ='" & Val(IIf(IsDBNull(利用者登録.txt公費3給付率.Text), 0, 利用者登録.txt公費3給付率.Text)) * 100 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    Insert1.ExecuteNonQuery()
                                End If
                            End If
                        End If

                        ' Val returns Double, and each += is rounded back to Integer with banker's
                        ' rounding, so 2.5 becomes 2 and 3.5 becomes 4.
                        For I As Integer = 1 To DbTable5.Rows.Count
                            実績計 += Val(IIf(IsDBNull(DbTable5(I - 1)("実績計").ToString), 0, DbTable5(I - 1)("実績計").ToString)) * Val(IIf(IsDBNull(DbTable5(I - 1)("合成単位数").ToString), 0, DbTable5(I - 1)("合成単位数").ToString))
                        Next

                        ' 実績計 is the loop's sum written as text. For example, rows (3, 700) and
                        ' (2, 1450) give 2100 + 2900 = 5000; with no service rows the loop never
                        ' runs and '0' is stored.
                        Insert1.CommandText = "UPDATE 様式第三 SET サービス単位数合計 ='" & 実績計 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        ' The public expense units are the service units scaled by the day
                        ' percentage. For example, 3500 units at 30 give 3500 × 30 / 100 = 1050.
                        ' When the percentage box is empty nothing is added, and 0 is written.
                        For I As Integer = 1 To DbTable5.Rows.Count '公費対象単位数
                            ' The box is read through My.Forms rather than the 利用者登録 variable, and
                            ' it is tested once per row, although nothing in the loop changes it.
                            ' Each row adds its own scaled share, so with the rows above and 30
                            ' the total is 630 + 870 = 1500.
                            If My.Forms.利用者登録.txt公費日数の割合1.Text <> "" Then
                                計 += Val(IIf(IsDBNull(DbTable5(I - 1)("実績計").ToString), 0, DbTable5(I - 1)("実績計").ToString)) * Val(IIf(IsDBNull(DbTable5(I - 1)("合成単位数").ToString), 0, DbTable5(I - 1)("合成単位数").ToString)) * Val(IIf(My.Forms.利用者登録.txt公費日数の割合1.Text = "", 0, My.Forms.利用者登録.txt公費日数の割合1.Text)) / 100
                            End If
                        Next
                        Insert1.CommandText = "UPDATE 様式第三 SET 公費対象単位数合計 ='" & 計 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        ' The form is written as a single sheet, 1 of 1.
                        Insert1.CommandText = "UPDATE 様式第三 SET 短期入所実日数='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("予定計").ToString), "", DbTable4(0)("予定計").ToString)) & "', " & "枚中='1', " & "枚目='1' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        単位数 = 0
                        ' Without Val, the text operands are multiplied by converting them to
                        ' Double. Non-numeric text throws into the Catch instead of counting as 0.
                        For I As Integer = 1 To DbTable5.Rows.Count ' 単位数
                            単位数 += IIf(IsDBNull(DbTable5(I - 1)("実績計").ToString), 0, DbTable5(I - 1)("実績計").ToString) * IIf(IsDBNull(DbTable5(I - 1)("合成単位数").ToString), 0, DbTable5(I - 1)("合成単位数").ToString)
                        Next
                        ' For numeric data 計画単位数 gets the same total as サービス単位数合計, 5000 in the
                        ' example above. A null column reads as "" through ToString, and
                        ' multiplying "" throws into the Catch.
                        Insert1.CommandText = "UPDATE 様式第三 SET 計画単位数 ='" & 単位数 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        ' Limit-managed units are the summed service units minus the units outside
                        ' limit management. For example, 10500 − 500 gives 10000. The service units
                        ' are summed over the groups of the first query; only row 0 of the second is
                        ' used, and with no unit outside the limit (no row, or a Sum of nulls) that
                        ' part is 0.
                        Dim 限度額管理対象外 As String = If(DbTable7.Rows.Count = 0, "", DbTable7(0)("限度額管理対象外単位数").ToString)
                        ' The Sum adds Val of each group's サービス単位数, so a group whose sum is null
                        ' reads as "" and adds 0. The difference is written as text and goes
                        ' negative when the outside-limit units exceed the summed units.
                        Insert1.CommandText = "UPDATE 様式第三 SET 限度額管理対象単位数 ='" & DbTable6.AsEnumerable().Sum(Function(g) Val(g("サービス単位数").ToString)) - Val(限度額管理対象外) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        ' 限度額管理対象外 is a String, and a String is never DBNull, so this UPDATE runs
                        ' every time. It writes 0 when the grouped query returned no row.
                        If Not IsDBNull(限度額管理対象外) Then
                            Insert1.CommandText = "UPDATE 様式第三 SET 限度額管理対象外単位数 ='" & Val(限度額管理対象外) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If

                        単位数 = DbTable1(0)("計画単位数").ToString
                        利用者数単位数保険分 = DbTable1(0)("限度額管理対象単位数").ToString
                        ' The two lines above convert the stored text straight to Integer, so a
                        ' null column, read as "", throws into the Catch. This line uses Val
                        ' instead, so an empty 限度額管理対象外単位数 gives 0.
                        If Not IsDBNull(DbTable1(0)("限度額管理対象外単位数").ToString) Then 単位数保険分 = Val(DbTable1(0)("限度額管理対象外単位数").ToString) Else 単位数保険分 = 0
                        ' DbTable1 was filled before any UPDATE in this procedure ran, and those
                        ' UPDATEs do not refresh it. Every value read from DbTable1 from here on
                        ' is therefore the one stored before this call, not the one just written
                        ' above.
                        If 単位数 <= 利用者数単位数保険分 Then
                            ' The insured units are capped at the limit-managed units. A plan of
                            ' 10500 against a limit of 10000 stores 10000, and a plan of 9000
                            ' stores 9000.
                            Insert1.CommandText = "UPDATE 様式第三 SET 給付単位数保険分 ='" & 単位数 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If
                        ' The two conditions are complementary, so exactly one of these UPDATEs
                        ' runs on each pass.
                        If 単位数 > 利用者数単位数保険分 Then
                            Insert1.CommandText = "UPDATE 様式第三 SET 給付単位数保険分 ='" & 利用者数単位数保険分 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If

                        ' The unit price column of the area-rate row is chosen by the provider's
                        ' 級地区分 text. If the text matches none of these values, 単位数単価 keeps its
                        ' previous value.
                        If DbTable9(0)("級地区分").ToString = "特別区" Then
                            ' Reaching this line needs rows in both DbTable9 and DbTable8. An
                            ' empty provider result throws at the first (0) check and sends
                            ' control to the Catch, so none of the claim amounts below are
                            ' written.
                            Insert1.CommandText = "UPDATE 様式第三 SET 単位数単価 ='" & SQL文字列(Format(DbTable8(0)("特別区").ToString, "##.#0").ToString) & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If
                        ' Each check compares the whole text, and the five texts differ, so at
                        ' most one of these branches writes 単位数単価 on any pass.
                        If DbTable9(0)("級地区分").ToString = "特甲地" Then
                            Insert1.CommandText = "UPDATE 様式第三 SET 単位数単価 ='" & SQL文字列(Format(DbTable8(0)("特甲地").ToString, "##.#0").ToString) & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If
                        If DbTable9(0)("級地区分").ToString = "甲地" Then
                            Insert1.CommandText = "UPDATE 様式第三 SET 単位数単価 ='" & SQL文字列(Format(DbTable8(0)("甲地").ToString, "##.#0").ToString) & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If
                        If DbTable9(0)("級地区分").ToString = "乙地" Then
                            Insert1.CommandText = "UPDATE 様式第三 SET 単位数単価 ='" & SQL文字列(Format(DbTable8(0)("乙地").ToString, "##.#0").ToString) & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If
                        If DbTable9(0)("級地区分").ToString = "その地" Then
                            Insert1.CommandText = "UPDATE 様式第三 SET 単位数単価 ='" & SQL文字列(Format(DbTable8(0)("その他").ToString, "##.#0").ToString) & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If

                        ' Any zero factor makes the amount 0.
                        Dim 保険分請求額 As Integer
                        If IsDBNull(DbTable1(0)("単位数単価").ToString) Then
                            保険分請求額 = 0
                            公費請求額 = 0
                        Else
                            ' The cost is truncated before the rate is applied, and the claim again
                            ' after it. For example, 98100.6 gives Int(98100 × 90 / 100) = 88290.
                            保険分請求額 = Int(Int(IIf(IsDBNull(DbTable1(0)("給付単位数保険分").ToString), 0, Val(DbTable1(0)("給付単位数保険分").ToString)) * IIf(IsDBNull(DbTable1(0)("単位数単価").ToString), 0, DbTable1(0)("単位数単価"))) * IIf(IsDBNull(DbTable1(0)("保険給付率").ToString * 100), 0, Val(DbTable1(0)("保険給付率").ToString)) / 100)
                        End If

                        ' The user-share step below reads 保険請求額保険分 from the snapshot, so the
                        ' amount written here feeds that step only on the next save.
                        Insert1.CommandText = "UPDATE 様式第三 SET 保険請求額保険分 ='" & 保険分請求額 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        If DbTable3.Rows.Count Then
                            ' This is VB Like, evaluated in memory, where * matches any run of
                            ' characters, so any payer number starting with 12 qualifies. The same
                            ' 利用者負担額公費分 column is rewritten below whenever slot 1, 2 or 3 has a
                            ' recipient number.
                            If DbTable3(0)("認定証公費負担者番号").ToString Like "12*" Then

                                Insert1.CommandText = "UPDATE 様式第三 SET " & "利用者負担額公費分 ='" & SQL文字列(IIf(IsDBNull(DbTable3(0)("短期入所生活介護本人負担額").ToString), "", DbTable3(0)("短期入所生活介護本人負担額").ToString)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Insert1.ExecuteNonQuery()

                            End If
                        End If
                        ' Each filled recipient slot, 1 then 2 then 3, rewrites the same 利用者負担額公費分
                        ' and 保険請求額公費分 columns, so the last filled slot decides the stored values.
                        ' For example, with 給付単位数公費分 10000, unit price 10, 公費給付率 1 and 保険給付率 90,
                        ' the claim is Int(10000 × 10 × (100 − 90) / 100) − 利用者負担額公費分 = 10000 −
                        ' 利用者負担額公費分.
                        If DbTable3.Rows.Count Then
                            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                                ' Val turns the stored text into a number, for example "1500" into
                                ' 1500, and SQL文字列 turns it back into text for the quoted literal.
                                ' A null column reads as "" and stores '0'.
                                Insert1.CommandText = "UPDATE 様式第三 SET 利用者負担額公費分 ='" & SQL文字列(IIf(IsDBNull(DbTable3(0)("短期入所生活介護本人負担額").ToString), "", Val(DbTable3(0)("短期入所生活介護本人負担額").ToString))) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Insert1.ExecuteNonQuery()
                                ' The public claim mixes sources. Units, unit price and stored
                                ' user share come from the snapshot, while both rates are read as
                                ' text from the 利用者登録 boxes and used in arithmetic directly, so an
                                ' empty rate box throws into the Catch.
                                If IsDBNull(DbTable1(0)("単位数単価").ToString) Then
                                    公費請求額 = Int(0 - IIf(IsDBNull(DbTable1(0)("利用者負担額公費分").ToString), 0, Val(DbTable1(0)("利用者負担額公費分").ToString)))
                                Else
                                    公費請求額 = Int(IIf(IsDBNull(DbTable1(0)("給付単位数公費分").ToString), 0, Val(DbTable1(0)("給付単位数公費分").ToString)) * IIf(IsDBNull(DbTable1(0)("単位数単価").ToString), 0, Val(DbTable1(0)("単位数単価")) * (利用者登録.txt公費1給付率.Text * 100 - 利用者登録.txt保険給付率.Text) / 100) - IIf(IsDBNull(DbTable1(0)("利用者負担額公費分").ToString), 0, Val(DbTable1(0)("利用者負担額公費分").ToString)))
                                End If

                                ' Each slot finishes its two UPDATEs before the next slot starts.
                                ' If slot 2's rate box throws, slot 1's values stay stored and
                                ' slot 3 is never reached.
                                Insert1.CommandText = "UPDATE 様式第三 SET 保険請求額公費分 ='" & 公費請求額 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Insert1.ExecuteNonQuery()

                            End If

                            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                                Insert1.CommandText = "UPDATE 様式第三 SET 利用者負担額公費分 ='" & SQL文字列(IIf(IsDBNull(DbTable3(0)("短期入所生活介護本人負担額").ToString), "", Val(DbTable3(0)("短期入所生活介護本人負担額").ToString))) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Insert1.ExecuteNonQuery()
                                ' txt保険給付率 is read here from 利用者登録, while the insurance claim
                                ' above used the stored 保険給付率. The subtraction treats the box as a
                                ' percentage, so a public rate of 1 and a box of 90 give 100 − 90
                                ' = 10.
                                If IsDBNull(DbTable1(0)("単位数単価").ToString) Then
                                    公費請求額 = Int(0 - IIf(IsDBNull(DbTable1(0)("利用者負担額公費分").ToString), 0, Val(DbTable1(0)("利用者負担額公費分").ToString)))
                                Else
                                    公費請求額 = Int(IIf(IsDBNull(DbTable1(0)("給付単位数公費分").ToString), 0, Val(DbTable1(0)("給付単位数公費分").ToString)) * IIf(IsDBNull(DbTable1(0)("単位数単価").ToString), 0, Val(DbTable1(0)("単位数単価")) * (利用者登録.txt公費2給付率.Text * 100 - 利用者登録.txt保険給付率.Text) / 100) - IIf(IsDBNull(DbTable1(0)("利用者負担額公費分").ToString), 0, Val(DbTable1(0)("利用者負担額公費分").ToString)))
                                End If

                                Insert1.CommandText = "UPDATE 様式第三 SET 保険請求額公費分 ='" & 公費請求額 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Insert1.ExecuteNonQuery()

                            End If

                            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                                Insert1.CommandText = "UPDATE 様式第三 SET 利用者負担額公費分 ='" & SQL文字列(IIf(IsDBNull(DbTable3(0)("短期入所生活介護本人負担額").ToString), "", Val(DbTable3(0)("短期入所生活介護本人負担額").ToString))) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Insert1.ExecuteNonQuery()
                                If IsDBNull(DbTable1(0)("単位数単価").ToString) Then
                                    公費請求額 = Int(0 - IIf(IsDBNull(DbTable1(0)("利用者負担額公費分").ToString), 0, Val(DbTable1(0)("利用者負担額公費分").ToString)))
                                Else
                                    公費請求額 = Int(IIf(IsDBNull(DbTable1(0)("給付単位数公費分").ToString), 0, Val(DbTable1(0)("給付単位数公費分").ToString)) * IIf(IsDBNull(DbTable1(0)("単位数単価").ToString), 0, Val(DbTable1(0)("単位数単価")) * (利用者登録.txt公費3給付率.Text * 100 - 利用者登録.txt保険給付率.Text) / 100) - IIf(IsDBNull(DbTable1(0)("利用者負担額公費分").ToString), 0, Val(DbTable1(0)("利用者負担額公費分").ToString)))
                                End If
                                Insert1.CommandText = "UPDATE 様式第三 SET 保険請求額公費分 ='" & 公費請求額 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                Insert1.ExecuteNonQuery()

                            End If
                        End If

                        ' The user's insurance share is what remains after the insurance, public
                        ' and user public parts are taken out. For example, 10000 units × 10.9
                        ' gives 109000, and 109000 − 98100 − 0 − 0 leaves 10900. 公費請求額 only serves
                        ' as a scratch variable here.
                        If IsDBNull(DbTable1(0)("単位数単価").ToString) Then
                            公費請求額 = Int(0 - IIf(IsDBNull(DbTable1(0)("利用者負担額公費分").ToString), 0, Val(DbTable1(0)("利用者負担額公費分").ToString)))
                        Else
                            公費請求額 = Int(IIf(IsDBNull(DbTable1(0)("給付単位数保険分").ToString), 0, Val(DbTable1(0)("給付単位数保険分").ToString)) * IIf(IsDBNull(DbTable1(0)("単位数単価").ToString), 0, DbTable1(0)("単位数単価")) - IIf(IsDBNull(DbTable1(0)("保険請求額保険分").ToString), 0, Val(DbTable1(0)("保険請求額保険分").ToString)) - IIf(IsDBNull(DbTable1(0)("保険請求額公費分").ToString), 0, Val(DbTable1(0)("保険請求額公費分").ToString)) - IIf(IsDBNull(DbTable1(0)("利用者負担額公費分").ToString), 0, Val(DbTable1(0)("利用者負担額公費分").ToString)))
                        End If
                        Insert1.CommandText = "UPDATE 様式第三 SET 利用者負担額保険分 ='" & 公費請求額 & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()
                        ' The reduction rate is '0' when the no-reduction option is checked;
                        ' otherwise the box text is stored as entered.
                        If 利用者登録.opt社旗福祉法人等による軽減無.Checked = True Then
                            ' Both values are stored as text. The other branch passes the box
                            ' through SQL文字列, so an empty box stores '' rather than '0'.
                            Insert1.CommandText = "UPDATE 様式第三 SET 軽減率 ='0' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        Else
                            Insert1.CommandText = "UPDATE 様式第三 SET 軽減率 ='" & SQL文字列(利用者登録.txt軽減率.Text) & "' WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If

                        Insert1.CommandText = "UPDATE 様式第三 SET 受領すべき利用者負担の総額21 ='" & SQL文字列(利用者登録.txt軽減率.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        ' Int truncates the reduction toward zero. For example, 2725.5 becomes
                        ' 2725. Both the total and 軽減率 come from DbTable1 as it was before this
                        ' call.
                        Insert1.CommandText = "UPDATE 様式第三 SET 軽減額21 ='" & Int(Val(DbTable1(0)("受領すべき利用者負担の総額21").ToString) * Val(DbTable1(0)("軽減率").ToString)) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()
                        ' The amount after reduction is the stored total minus the stored
                        ' reduction. For example, 10900 − 2725 gives 8175.
                        Insert1.CommandText = "UPDATE 様式第三 SET 軽減後利用者負担額21 ='" & Val(DbTable1(0)("受領すべき利用者負担の総額21").ToString) - Val(DbTable1(0)("軽減額21").ToString) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()
                        ' The confirmation number box is copied as entered into the remarks
                        ' column, with any apostrophe doubled.
                        Insert1.CommandText = "UPDATE 様式第三 SET 備考21 ='" & SQL文字列(利用者登録.txt確認番号.Text) & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert1.ExecuteNonQuery()

                        ' Only row 0 of DbTable4 is copied, which is the row with the lowest
                        ' service code because of the ORDER BY. The per-slot columns (11–14,
                        ' 21–24, 31–34) take the same source values for each filled slot, and the
                        ' shared columns are rewritten with identical data.
                        If 利用者登録.txt公費1受給者番号.Text <> "" Then
                            ' All values are quoted, so numeric source columns such as 費用額1 are
                            ' written as their text form. A null source column reads as "" through
                            ' ToString and is stored as ''.
                            Insert1.CommandText = "UPDATE 様式第三 SET " & "サービス内容1='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容1").ToString), "", DbTable4(0)("サービス内容1").ToString)) & "', " & "サービス内容2='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容2").ToString), "", DbTable4(0)("サービス内容2").ToString)) & "', " & "サービス内容3='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容3").ToString), "", DbTable4(0)("サービス内容3").ToString)) & "', " & "サービス内容4='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容4").ToString), "", DbTable4(0)("サービス内容4").ToString)) & "', " & "サービスコード1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード1").ToString), "", DbTable4(0)("サービスコード1").ToString)) & "', " & "サービスコード2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード2").ToString), "", DbTable4(0)("サービスコード2").ToString)) & "', " & "サービスコード3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード3").ToString), "", DbTable4(0)("サービスコード3").ToString)) & "', " & "サービスコード4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード4").ToString), "", DbTable4(0)("サービスコード4").ToString)) & "', " & "費用単価1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価1").ToString), "", DbTable4(0)("費用単価1").ToString)) & "', " & "費用単価2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価2").ToString), "", DbTable4(0)("費用単価2").ToString)) & "', " & "費用単価3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価3").ToString), "", DbTable4(0)("費用単価3").ToString)) & "', " & "費用単価4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価4").ToString), "", DbTable4(0)("費用単価4").ToString)) & "', " & "負担限度額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額1").ToString), "", DbTable4(0)("負担限度額1").ToString)) & "', " & "負担限度額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額2").ToString), "", DbTable4(0)("負担限度額2").ToString)) & "', " & "負担限度額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額3").ToString), "", DbTable4(0)("負担限度額3").ToString)) & "', " & "負担限度額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額4").ToString), "", DbTable4(0)("負担限度額4").ToString)) & "', " & "日数1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数1").ToString), "", DbTable4(0)("日数1").ToString)) & "', " & "日数2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数2").ToString), "", DbTable4(0)("日数2").ToString)) & "', " & "日数3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数3").ToString), "", DbTable4(0)("日数3").ToString)) & "', " & "日数4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数3").ToString), "", DbTable4(0)("日数4").ToString)) & "', " & "費用額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額1").ToString), "", DbTable4(0)("費用額1").ToString)) & "', " & "費用額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額2").ToString), "", DbTable4(0)("費用額2").ToString)) & "', " & "費用額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額3").ToString), "", DbTable4(0)("費用額3").ToString)) & "', " & "費用額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額4").ToString), "", DbTable4(0)("費用額4").ToString)) & "', " & "保険分1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分1").ToString), "", DbTable4(0)("保険分1").ToString)) & "', " & "保険分2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分2").ToString), "", DbTable4(0)("保険分2").ToString)) & "', " & "保険分3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分3").ToString), "", DbTable4(0)("保険分3").ToString)) & "', " & "保険分4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分4").ToString), "", DbTable4(0)("保険分4").ToString)) & "', " & "公費日数11 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数1").ToString), "", DbTable4(0)("公費日数1").ToString)) & "', " & "公費日数12 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数2").ToString), "", DbTable4(0)("公費日数2").ToString)) & "', " & "公費日数13 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数3").ToString), "", DbTable4(0)("公費日数3").ToString)) & "', " & "公費日数14 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数4").ToString), "", DbTable4(0)("公費日数4").ToString)) & "', " & "公費分11 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分1").ToString), "", DbTable4(0)("公費分1").ToString)) & "', " & "公費分12 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分2").ToString), "", DbTable4(0)("公費分2").ToString)) & "', " & "公費分13 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分3").ToString), "", DbTable4(0)("公費分3").ToString)) & "', " & "公費分14 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分4").ToString), "", DbTable4(0)("公費分4").ToString)) & "', " & "利用者負担額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額1").ToString), "", DbTable4(0)("利用者負担額1").ToString)) & "', " & "利用者負担額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額2").ToString), "", DbTable4(0)("利用者負担額2").ToString)) & "', " & "利用者負担額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額3").ToString), "", DbTable4(0)("利用者負担額3").ToString)) & "', " & "利用者負担額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額4").ToString), "", DbTable4(0)("利用者負担額4").ToString)) & "', " & "費用額合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額合計").ToString), "", DbTable4(0)("費用額合計").ToString)) & "', " & "公費分合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分合計").ToString), "", DbTable4(0)("公費分合計").ToString)) & "', " & "利用者負担額合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額合計").ToString), "", DbTable4(0)("利用者負担額合計").ToString)) & "', " & "保険分請求額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分請求額").ToString), "", DbTable4(0)("保険分請求額").ToString)) & "', " & "公費1分請求額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分請求額").ToString), "", DbTable4(0)("公費分請求額").ToString)) & "', " & "公費1分本人負担月額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分本人負担月額").ToString), "", DbTable4(0)("公費分本人負担月額").ToString)) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If

                        ' Slot 2's statement differs from slot 1's only in the public-day and
                        ' public-amount suffixes 21–24 and in the columns 公費2分請求額 and 公費2分本人負担月額.
                        ' The shared columns receive the same values again.
                        If 利用者登録.txt公費2受給者番号.Text <> "" Then
                            Insert1.CommandText = "UPDATE 様式第三 SET " & "サービス内容1='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容1").ToString), "", DbTable4(0)("サービス内容1").ToString)) & "', " & "サービス内容2='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容2").ToString), "", DbTable4(0)("サービス内容2").ToString)) & "', " & "サービス内容3='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容3").ToString), "", DbTable4(0)("サービス内容3").ToString)) & "', " & "サービス内容4='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容4").ToString), "", DbTable4(0)("サービス内容4").ToString)) & "', " & "サービスコード1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード1").ToString), "", DbTable4(0)("サービスコード1").ToString)) & "', " & "サービスコード2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード2").ToString), "", DbTable4(0)("サービスコード2").ToString)) & "', " & "サービスコード3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード3").ToString), "", DbTable4(0)("サービスコード3").ToString)) & "', " & "サービスコード4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード4").ToString), "", DbTable4(0)("サービスコード4").ToString)) & "', " & "費用単価1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価1").ToString), "", DbTable4(0)("費用単価1").ToString)) & "', " & "費用単価2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価2").ToString), "", DbTable4(0)("費用単価2").ToString)) & "', " & "費用単価3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価3").ToString), "", DbTable4(0)("費用単価3").ToString)) & "', " & "費用単価4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価4").ToString), "", DbTable4(0)("費用単価4").ToString)) & "', " & "負担限度額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額1").ToString), "", DbTable4(0)("負担限度額1").ToString)) & "', " & "負担限度額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額2").ToString), "", DbTable4(0)("負担限度額2").ToString)) & "', " & "負担限度額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額3").ToString), "", DbTable4(0)("負担限度額3").ToString)) & "', " & "負担限度額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額4").ToString), "", DbTable4(0)("負担限度額4").ToString)) & "', " & "日数1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数1").ToString), "", DbTable4(0)("日数1").ToString)) & "', " & "日数2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数2").ToString), "", DbTable4(0)("日数2").ToString)) & "', " & "日数3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数3").ToString), "", DbTable4(0)("日数3").ToString)) & "', " & "日数4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数3").ToString), "", DbTable4(0)("日数4").ToString)) & "', " & "費用額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額1").ToString), "", DbTable4(0)("費用額1").ToString)) & "', " & "費用額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額2").ToString), "", DbTable4(0)("費用額2").ToString)) & "', " & "費用額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額3").ToString), "", DbTable4(0)("費用額3").ToString)) & "', " & "費用額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額4").ToString), "", DbTable4(0)("費用額4").ToString)) & "', " & "保険分1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分1").ToString), "", DbTable4(0)("保険分1").ToString)) & "', " & "保険分2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分2").ToString), "", DbTable4(0)("保険分2").ToString)) & "', " & "保険分3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分3").ToString), "", DbTable4(0)("保険分3").ToString)) & "', " & "保険分4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分4").ToString), "", DbTable4(0)("保険分4").ToString)) & "', " & "公費日数21 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数1").ToString), "", DbTable4(0)("公費日数1").ToString)) & "', " & "公費日数22 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数2").ToString), "", DbTable4(0)("公費日数2").ToString)) & "', " & "公費日数23 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数3").ToString), "", DbTable4(0)("公費日数3").ToString)) & "', " & "公費日数24 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数4").ToString), "", DbTable4(0)("公費日数4").ToString)) & "', " & "公費分21 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分1").ToString), "", DbTable4(0)("公費分1").ToString)) & "', " & "公費分22 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分2").ToString), "", DbTable4(0)("公費分2").ToString)) & "', " & "公費分23 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分3").ToString), "", DbTable4(0)("公費分3").ToString)) & "', " & "公費分24 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分4").ToString), "", DbTable4(0)("公費分4").ToString)) & "', " & "利用者負担額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額1").ToString), "", DbTable4(0)("利用者負担額1").ToString)) & "', " & "利用者負担額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額2").ToString), "", DbTable4(0)("利用者負担額2").ToString)) & "', " & "利用者負担額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額3").ToString), "", DbTable4(0)("利用者負担額3").ToString)) & "', " & "利用者負担額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額4").ToString), "", DbTable4(0)("利用者負担額4").ToString)) & "', " & "費用額合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額合計").ToString), "", DbTable4(0)("費用額合計").ToString)) & "', " & "公費分合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分合計").ToString), "", DbTable4(0)("公費分合計").ToString)) & "', " & "利用者負担額合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額合計").ToString), "", DbTable4(0)("利用者負担額合計").ToString)) & "', " & "保険分請求額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分請求額").ToString), "", DbTable4(0)("保険分請求額").ToString)) & "', " & "公費2分請求額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分請求額").ToString), "", DbTable4(0)("公費分請求額").ToString)) & "', " & "公費2分本人負担月額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分本人負担月額").ToString), "", DbTable4(0)("公費分本人負担月額").ToString)) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()
                        End If

                        ' Slot 3 uses the suffixes 31–34 and the 公費3 claim columns. Because the
                        ' shared columns get identical values from row 0 in each slot, any
                        ' combination of filled slots leaves them the same.
                        If 利用者登録.txt公費3受給者番号.Text <> "" Then
                            Insert1.CommandText = "UPDATE 様式第三 SET " & "サービス内容1='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容1").ToString), "", DbTable4(0)("サービス内容1").ToString)) & "', " & "サービス内容2='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容2").ToString), "", DbTable4(0)("サービス内容2").ToString)) & "', " & "サービス内容3='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容3").ToString), "", DbTable4(0)("サービス内容3").ToString)) & "', " & "サービス内容4='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービス内容4").ToString), "", DbTable4(0)("サービス内容4").ToString)) & "', " & "サービスコード1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード1").ToString), "", DbTable4(0)("サービスコード1").ToString)) & "', " & "サービスコード2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード2").ToString), "", DbTable4(0)("サービスコード2").ToString)) & "', " & "サービスコード3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード3").ToString), "", DbTable4(0)("サービスコード3").ToString)) & "', " & "サービスコード4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("サービスコード4").ToString), "", DbTable4(0)("サービスコード4").ToString)) & "', " & "費用単価1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価1").ToString), "", DbTable4(0)("費用単価1").ToString)) & "', " & "費用単価2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価2").ToString), "", DbTable4(0)("費用単価2").ToString)) & "', " & "費用単価3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価3").ToString), "", DbTable4(0)("費用単価3").ToString)) & "', " & "費用単価4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用単価4").ToString), "", DbTable4(0)("費用単価4").ToString)) & "', " & "負担限度額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額1").ToString), "", DbTable4(0)("負担限度額1").ToString)) & "', " & "負担限度額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額2").ToString), "", DbTable4(0)("負担限度額2").ToString)) & "', " & "負担限度額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額3").ToString), "", DbTable4(0)("負担限度額3").ToString)) & "', " & "負担限度額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("負担限度額4").ToString), "", DbTable4(0)("負担限度額4").ToString)) & "', " & "日数1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数1").ToString), "", DbTable4(0)("日数1").ToString)) & "', " & "日数2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数2").ToString), "", DbTable4(0)("日数2").ToString)) & "', " & "日数3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数3").ToString), "", DbTable4(0)("日数3").ToString)) & "', " & "日数4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("日数3").ToString), "", DbTable4(0)("日数4").ToString)) & "', " & "費用額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額1").ToString), "", DbTable4(0)("費用額1").ToString)) & "', " & "費用額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額2").ToString), "", DbTable4(0)("費用額2").ToString)) & "', " & "費用額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額3").ToString), "", DbTable4(0)("費用額3").ToString)) & "', " & "費用額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額4").ToString), "", DbTable4(0)("費用額4").ToString)) & "', " & "保険分1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分1").ToString), "", DbTable4(0)("保険分1").ToString)) & "', " & "保険分2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分2").ToString), "", DbTable4(0)("保険分2").ToString)) & "', " & "保険分3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分3").ToString), "", DbTable4(0)("保険分3").ToString)) & "', " & "保険分4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分4").ToString), "", DbTable4(0)("保険分4").ToString)) & "', " & "公費日数31 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数1").ToString), "", DbTable4(0)("公費日数1").ToString)) & "', " & "公費日数32 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数2").ToString), "", DbTable4(0)("公費日数2").ToString)) & "', " & "公費日数33 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数3").ToString), "", DbTable4(0)("公費日数3").ToString)) & "', " & "公費日数34 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費日数4").ToString), "", DbTable4(0)("公費日数4").ToString)) & "', " & "公費分31 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分1").ToString), "", DbTable4(0)("公費分1").ToString)) & "', " & "公費分32 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分2").ToString), "", DbTable4(0)("公費分2").ToString)) & "', " & "公費分33 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分3").ToString), "", DbTable4(0)("公費分3").ToString)) & "', " & "公費分34 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分4").ToString), "", DbTable4(0)("公費分4").ToString)) & "', " & "利用者負担額1 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額1").ToString), "", DbTable4(0)("利用者負担額1").ToString)) & "', " & "利用者負担額2 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額2").ToString), "", DbTable4(0)("利用者負担額2").ToString)) & "', " & "利用者負担額3 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額3").ToString), "", DbTable4(0)("利用者負担額3").ToString)) & "', " & "利用者負担額4 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額4").ToString), "", DbTable4(0)("利用者負担額4").ToString)) & "', " & "費用額合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("費用額合計").ToString), "", DbTable4(0)("費用額合計").ToString)) & "', " & "公費分合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分合計").ToString), "", DbTable4(0)("公費分合計").ToString)) & "', " & "利用者負担額合計 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("利用者負担額合計").ToString), "", DbTable4(0)("利用者負担額合計").ToString)) & "', " & "保険分請求額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("保険分請求額").ToString), "", DbTable4(0)("保険分請求額").ToString)) & "', " & "公費3分請求額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分請求額").ToString), "", DbTable4(0)("公費分請求額").ToString)) & "', " & "公費3分本人負担月額 ='" & SQL文字列(IIf(IsDBNull(DbTable4(0)("公費分本人負担月額").ToString), "", DbTable4(0)("公費分本人負担月額").ToString)) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert1.ExecuteNonQuery()

                        End If

                    Catch ex As Exception
                        ' After the message the procedure continues to the invoice step at 280.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
                利用者登録 = Nothing
            End If

            ' With no invoice row for this month and number, a new typed row is prepared.
            ' Otherwise the existing row is updated by 整理番号.
            If DbTable10.Rows.Count = 0 Then
                ' 請求 is only a shorter name for the 提供サービス_実績フォロー form. The statements below use
                ' both names for the same controls.
                Dim 請求 = 提供サービス_実績フォロー
                Using ConString As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    ' New請求書Row creates a row that has the table's schema but is not yet attached
                    ' to the table.
                    Dim dr As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = 請求.介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row()
                    Try
                        ' Assigning text to a typed column converts it to that column's type. Text
                        ' that cannot be converted throws into the Catch below and stops filling
                        ' the rest of the row.
                        dr.整理番号 = 請求.txt整理番号.Text
                        dr.ファイル名 = "様式第三(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                        ' ToShortDateString formats with the current culture, so the stored text
                        ' depends on the machine's regional settings.
                        dr.作成日付 = Date.Now.ToShortDateString
                        ' Takes characters 2–3 and 5–6 of the month text and joins them with a
                        ' slash. A text such as X12Y34 gives 12/34.
                        dr.サービス提供年月 = Mid(請求.cbo実施年月.Text, 2, 2) & "/" & Mid(請求.cbo実施年月.Text, 5, 2)
                        ' 法別 is the first two characters of the public payer number. For example,
                        ' "12345678" gives "12".
                        dr.法別 = IIf(IsDBNull(DbTable1(0)("公費1負担者番号").ToString), 0, Left(DbTable1(0)("公費1負担者番号").ToString, 2))
                        dr.件数 = 1
                        ' A null 計画単位数 reads as "" through ToString and is assigned as empty text.
                        dr._単位数_点数 = IIf(IsDBNull(DbTable1(0)("計画単位数").ToString), "", DbTable1(0)("計画単位数").ToString)

                        利用者数単位数保険分 = Val(DbTable1(0)("保険請求額保険分").ToString)
                        ' Every value read here comes from the snapshot taken before this call,
                        ' not from the amounts just written by the form step. When no 様式第三 row
                        ' existed, the (0) index has already thrown, so only the message appears.
                        If Not IsDBNull(DbTable1(0)("保険請求額公費分").ToString) Then
                            公費請求額 = Val(DbTable1(0)("保険請求額公費分").ToString)
                        Else
                            公費請求額 = 0
                        End If
                        単位数 = Val(DbTable1(0)("利用者負担額保険分").ToString)

                        ' The total cost is the sum of the insurance claim, the public claim and
                        ' the user share. For example, 98100 + 0 + 10900 gives 109000.
                        dr.費用合計 = Int(利用者数単位数保険分 + 公費請求額 + 単位数)
                        dr.保険請求額 = 利用者数単位数保険分
                        If Not IsDBNull(DbTable1(0)("公費1負担者番号").ToString) Then
                            dr.公費請求額 = 公費請求額
                        Else
                            dr.公費請求額 = 0
                        End If
                        dr.利用者負担額 = 単位数

                    Catch ex As Exception
                        ' A failure anywhere in this branch, including the (0) index when DbTable1
                        ' is empty, shows the same message text as the form step.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using
                請求 = Nothing
            Else
                Using ConString As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim Insert = ConString.CreateCommand
                        ConString.Open()
                        ' 作成日付 is written as the current-culture short date, and 法別 as the first
                        ' two characters of the stored payer number. A null number reads as "",
                        ' and Left gives ''.
                        Insert.CommandText = "UPDATE 請求書 SET ファイル名 ='様式第三(" & SQL文字列(提供サービス_実績フォロー.氏名.Text) & SQL文字列(提供サービス_実績フォロー.cbo実施年月.Text) & ")', " & "作成日付 ='" & Date.Now.ToShortDateString & "', " &
                                             "サービス提供年月 ='" & SQL文字列(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) & "/" & SQL文字列(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2)) & "', " & "法別 ='" & SQL文字列(IIf(IsDBNull(DbTable1(0)("公費1負担者番号").ToString), 0, Left(DbTable1(0)("公費1負担者番号").ToString, 2))) & "', " &
                            "件数 = '1', " & "単位数_点数 ='" & SQL文字列(IIf(IsDBNull(DbTable1(0)("計画単位数").ToString), "", DbTable1(0)("計画単位数").ToString)) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert.ExecuteNonQuery()

                        利用者数単位数保険分 = Val(DbTable1(0)("保険請求額保険分").ToString)
                        If Not IsDBNull(DbTable1(0)("保険請求額公費分").ToString) Then
                            公費請求額 = Val(DbTable1(0)("保険請求額公費分").ToString)
                        Else
                            公費請求額 = 0
                        End If
                        単位数 = Val(DbTable1(0)("利用者負担額保険分").ToString)
                        ' The three Integers are added before Int, so 88290 + 9810 + 10900 stores
                        ' '109000'. A total beyond the Integer range would overflow during the
                        ' addition.
                        Insert.CommandText = "UPDATE 請求書 SET " &
                                              "保険請求額='" & 利用者数単位数保険分 & "', " & "費用合計 ='" & Int(利用者数単位数保険分 + 公費請求額 + 単位数) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert.ExecuteNonQuery()

                        If Not IsDBNull(DbTable1(0)("公費1負担者番号").ToString) Then
                            Insert.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & 公費請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert.ExecuteNonQuery()
                        Else
                            Insert.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert.ExecuteNonQuery()
                        End If
                        ' 利用者負担額 gets the stored 利用者負担額保険分, for example 10900. Val turns an empty
                        ' column into 0, so '0' is written.
                        Insert.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & 単位数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)

                    End Try
                End Using
            End If


            ' Runs whenever the month lookup found an invoice row. It uses its own connection,
            ' opened inside the Try and disposed by the Using block.
            If DbTable10.Rows.Count > 0 Then
                Using ConString As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim Insert = ConString.CreateCommand
                        ConString.Open()
                        Insert.CommandText = "UPDATE 請求書 SET ファイル名 ='様式第三(" & SQL文字列(提供サービス_実績フォロー.氏名.Text) & SQL文字列(提供サービス_実績フォロー.cbo実施年月.Text) & ")', " & "作成日付 ='" & Date.Now.ToShortDateString & "', " &
                                             "サービス提供年月 ='" & SQL文字列(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2)) & "/" & SQL文字列(Mid(提供サービス_実績フォロー.cbo実施年月.Text, 5, 2)) & "', " & "法別 ='" & SQL文字列(IIf(IsDBNull(DbTable1(0)("公費1負担者番号").ToString), 0, Left(DbTable1(0)("公費1負担者番号").ToString, 2))) & "', " &
                            "件数 = '1', " & "単位数_点数 ='" & SQL文字列(IIf(IsDBNull(DbTable1(0)("計画単位数").ToString), "", DbTable1(0)("計画単位数").ToString)) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert.ExecuteNonQuery()

                        利用者数単位数保険分 = Val(DbTable1(0)("保険請求額保険分").ToString)
                        ' Val turns a null 保険請求額公費分, read as "", into 0, so an unset public claim
                        ' adds nothing to 費用合計.
                        If Not IsDBNull(DbTable1(0)("保険請求額公費分").ToString) Then
                            公費請求額 = Val(DbTable1(0)("保険請求額公費分").ToString)
                        Else
                            公費請求額 = 0
                        End If
                        単位数 = Val(DbTable1(0)("利用者負担額保険分").ToString)
                        ' The Integer values are joined into quoted text, so 保険請求額 and 費用合計 are
                        ' written as digit strings such as '98100'.
                        Insert.CommandText = "UPDATE 請求書 SET " &
                                              "保険請求額='" & 利用者数単位数保険分 & "', " & "費用合計 ='" & Int(利用者数単位数保険分 + 公費請求額 + 単位数) & "' " & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert.ExecuteNonQuery()

                        If Not IsDBNull(DbTable1(0)("公費1負担者番号").ToString) Then
                            Insert.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & 公費請求額 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert.ExecuteNonQuery()
                        Else
                            Insert.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            Insert.ExecuteNonQuery()
                        End If
                        ' This is the last write of the block. A failure in any earlier statement
                        ' here skips it and leaves the previous 利用者負担額 in place.
                        Insert.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & 単位数 & "' WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        Insert.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)

                    End Try
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so that the value stays inside one '...' literal in the built
    ''' SQL. For example, a'b becomes a''b.
    ''' </summary>
    Private Function SQL文字列(ByVal 値 As Object) As String
        ' IIf results arrive as Object, so CStr turns them into text before the quotes are
        ' doubled. Numbers convert with the current culture, and only the single quote is escaped,
        ' so all other characters pass through unchanged.
        Return Replace(CStr(値), "'", "''")
    End Function

End Module
