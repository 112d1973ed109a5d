' When the service code on 提供サービス_実績フォロー starts with 25, 保存2 reads the user's records from the Jet
' database into DataTables. It then rewrites the 様式第四 row for that form's 整理番号 from the 利用者登録 form
' and those tables. Figures are built in a fixed order: unit totals, limit-managed units, unit
' price by area class, insurance and public claims, and finally the user share. Each step rereads
' the row through da1 after the writes it depends on. If a matching 請求書 row was found, the saved
' amounts are then copied into it. Each of the two update phases shows a message on failure and
' keeps the writes already made.
Partial Module 様式第四の二保存
    Sub 保存2()
        ' cn is never opened explicitly, because each DataAdapter.Fill opens the closed
        ' connection, reads, and closes it again. All ten lookups below therefore run before any
        ' update and see the database as it stood when the save began. Of their tables, ds1 alone
        ' is refreshed later, by clearing it and filling it again through da1.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' VB's Like with the pattern '25*' is a prefix test on the code text, so '251111' passes
        ' and '2611' does not. For any other code the Sub does nothing at all and no row in any
        ' table is touched.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "25*" Then
            ' The 整理番号 is spliced into the SQL as Val of the form text. So '00012' and '12abc'
            ' both select 整理番号 12, and text with no leading digits selects 0. da1 is kept so that
            ' ds1 can be refilled after each update whose result a later step reads back.
            Dim da1 As New OleDb.OleDbDataAdapter("SELECT * FROM 様式第四 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            Dim ds1 As New DataTable
            da1.Fill(ds1)
            ' This matches 共通項目 by name alone, not by 整理番号. Later steps read ds2(0), so when two
            ' users share a name, whichever row Jet returns first supplies 保険給付率 and the 公費日数の割合
            ' columns. An empty result throws into the Catch as soon as ds2(0) is read.
            Dim da2 As New OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", cn)
            da2.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim ds2 As New DataTable
            da2.Fill(ds2)
            ' The two ? placeholders are bound by position: 氏名 first, then 実施年月, which matches the
            ' order of the AddWithValue calls below. Whether ds3 has any row is what switches on
            ' the public-expense rates and amounts later. ds3 is filled once here and never
            ' refreshed.
            Dim da3 As New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号  Where (共通項目.氏名) = ? And (公費給付.実施年月)=? AND 共通項目.整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text) & " ORDER BY 共通項目.氏名;", cn)
            da3.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            da3.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim ds3 As New DataTable()
            da3.Fill(ds3)
            ' ds4 holds 介護記録マスタ rows for the user's name with codes beginning 25, ordered by code.
            ' Every later read uses ds4(0), which is the row with the lowest code. That row
            ' supplies 短期入所実日数 and the detail columns copied for each public-expense slot.
            Dim da4 As New OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録マスタ.サービスコード) Like '25%'))ORDER BY 介護記録マスタ.サービスコード;", cn)
            da4.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim ds4 As New DataTable()
            da4.Fill(ds4)
            ' ds5 is the per-line source for every unit total below, with each row contributing
            ' 実績計 × 合成単位数. The filter is name and code prefix alone. Rows of other months, or of
            ' another 整理番号 under the same name, are therefore summed too.
            Dim da5 As New OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = ?) And ((介護記録サブ.サービスコード) Like '25%'))ORDER BY 介護記録サブ.サービスコード;", cn)
            da5.SelectCommand.Parameters.AddWithValue("氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim ds5 As New DataTable()
            da5.Fill(ds5)
            ' ds9 gives one summed サービス単位数 per service code for this 整理番号. It is read only through
            ' the Select lookup that finds the units of the code returned by da6.
            Dim da9 As New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING (((介護記録サブ.サービスコード) Like '25*') AND ((Val(介護記録サブ.整理番号))=?));", cn)
            da9.SelectCommand.Parameters.AddWithValue("整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim ds9 As New DataTable()
            da9.Fill(ds9)
            ' No row here (no code ending in 9000) counts as 0 units outside the limit.
            Dim da6 As New OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[単位数]) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM (介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", cn)
            da6.SelectCommand.Parameters.AddWithValue("整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim ds6 As New DataTable()
            da6.Fill(ds6)
            ' ds7(0) is the row of per-area unit prices. The 級地区分 in ds8(0) picks which of its
            ' columns is written as 単位数単価.
            Dim da7 As New OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=25));", cn)
            Dim ds7 As New DataTable()
            da7.Fill(ds7)
            ' ds8(0)("級地区分") is read without a row check later. A provider row for this month and
            ' 整理番号 must therefore exist, or the save stops in the Catch after the earlier updates.
            Dim da8 As New OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            da8.SelectCommand.Parameters.AddWithValue("実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim ds8 As New DataTable()
            da8.Fill(ds8)
            ' The month parameter is built from characters 2–3 of the month text, a slash, and its
            ' last two characters, so a text 'H27/04' gives '27/04'. ds10 only decides whether the
            ' 請求書 phase at the end runs.
            Dim da10 As New OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), cn)
            da10.SelectCommand.Parameters.AddWithValue("サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim ds10 As New DataTable()
            da10.Fill(ds10)
            ' ds1 is filled here and filled again after the UPDATEs whose values a later figure reads.
            If ds1.Rows.Count <> 0 Then
                ' Inside this With, every bare .member reads the 利用者登録 form. The 整理番号 used in each
                ' WHERE comes from 提供サービス_実績フォロー, however, so both forms must be showing the same
                ' user.
                With 利用者登録
                    ' The updates use a second connection, opened explicitly because
                    ' ExecuteNonQuery, unlike Fill, needs an open connection. One command object
                    ' is reused for every statement, so Parameters.Clear must run between
                    ' statements that bind values, or stale values would shift the positional
                    ' binding.
                    Dim cn1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    ' There is no transaction. Each ExecuteNonQuery takes effect at once. An
                    ' exception partway through, such as an empty ds4 or ds8, jumps to the
                    ' Catch and leaves the earlier UPDATEs in place.
                    Try
                        Dim cmd As OleDb.OleDbCommand = cn1.CreateCommand
                        cn1.Open()
                        ' OleDb binds ? placeholders by position and ignores parameter names. The
                        ' AddWithValue calls below must stay in the same order as this SET list.
                        cmd.CommandText = "UPDATE 様式第四 SET 公費負担者番号=?, " & "公費受給者番号=?, " & "被保険者番号=?, " & "フリガナ=?, " & "氏名=?, " & "生年月日 =?, " & "性別= ?, " & "要介護状態区分= ?, " & "認定有効期間開始 =?, " & "認定有効期間終了 =?, " & "実施年月 =?, " & "保険者番号 =?, " & "請求事業者事業所番号 =?, " & "請求事業者事業所名称 =?, " & "請求事業者郵便番号 =?, " & "請求事業者連絡先 =?, " & "居宅サービス計画 =?, " & "居宅サービス計画事業所番号 =?, " & "居宅サービス計画事業所名称 =?, " & "入所年月日 =?, " & "退所年月日 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.Parameters.Clear()
                        ' Each value is the form's text as typed. An empty box is stored as an
                        ' empty string, not as NULL.
                        cmd.Parameters.AddWithValue("公費負担者番号", IIf(.txt公費1負担者番号.Text = "", "", .txt公費1負担者番号.Text))
                        cmd.Parameters.AddWithValue("公費受給者番号", IIf(.txt公費1受給者番号.Text = "", "", .txt公費1受給者番号.Text))
                        cmd.Parameters.AddWithValue("被保険者番号", IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text))
                        cmd.Parameters.AddWithValue("フリガナ", IIf(.よみ.Text = "", "", .よみ.Text))
                        cmd.Parameters.AddWithValue("氏名", IIf(.氏名.Text = "", "", .氏名.Text))
                        cmd.Parameters.AddWithValue("生年月日", IIf(.txt生年月日.Text = "", "", .txt生年月日.Text))
                        cmd.Parameters.AddWithValue("性別", IIf(.cbo性別.Text = "", "", .cbo性別.Text))
                        cmd.Parameters.AddWithValue("要介護状態区分", IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text))
                        cmd.Parameters.AddWithValue("認定有効期間開始", IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text))
                        cmd.Parameters.AddWithValue("認定有効期間終了", IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text))
                        cmd.Parameters.AddWithValue("実施年月", IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text))
                        cmd.Parameters.AddWithValue("保険者番号", IIf(.保険者番号.Text = "", "", .保険者番号.Text))
                        cmd.Parameters.AddWithValue("請求事業者事業所番号", IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text))
                        cmd.Parameters.AddWithValue("請求事業者事業所名称", IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text))
                        cmd.Parameters.AddWithValue("請求事業者郵便番号", IIf(.郵便番号.Text = "", "", .郵便番号.Text))
                        cmd.Parameters.AddWithValue("請求事業者連絡先", IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text))
                        cmd.Parameters.AddWithValue("居宅サービス計画", IIf(.opt自己作成.Checked = True, "", "被保険者自己作成").ToString)
                        cmd.Parameters.AddWithValue("居宅サービス計画事業所番号", IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text))
                        cmd.Parameters.AddWithValue("居宅サービス計画事業所名称", IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text))
                        cmd.Parameters.AddWithValue("入所年月日", IIf(.txt入所日.Text = "", "", .txt入所日.Text))
                        cmd.Parameters.AddWithValue("退所年月日", IIf(.txt退所日.Text = "", "", .txt退所日.Text))
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                        ' The same value is written again further down, together with the sheet
                        ' counters. ds4(0) throws if ds4 is empty, which stops the save here with
                        ' the identity fields above already written.
                        cmd.CommandText = "UPDATE 様式第四 SET 短期入所実日数 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("短期入所実日数", IIf(IsDBNull(ds4(0)("予定計").ToString), "", ds4(0)("予定計").ToString))
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                        ' The string is compared with the number 1 under late binding, so it is
                        ' converted to Double first. A rate of exactly 1 is stored as '100'; any
                        ' other rate is a percentage stored as Val, e.g. 90 gives '90'. An empty rate
                        ' makes the conversion throw.
                        If ds2(0)("保険給付率").ToString = 1 Then
                            cmd.CommandText = "UPDATE 様式第四 SET 保険給付率 ='100' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        Else
                            cmd.CommandText = "UPDATE 様式第四 SET 保険給付率 ='" & Val(IIf(IsDBNull(ds2(0)("保険給付率").ToString), 0, ds2(0)("保険給付率").ToString)) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If


                        ' A public-expense slot's rate is written only when two things hold: ds3
                        ' found a 公費給付 row for the name, month and 整理番号, and that slot's recipient
                        ' number box is filled. Otherwise the rate column keeps its previous
                        ' value.
                        If ds3.Rows.Count <> 0 Then
                            If .txt公費1受給者番号.Text <> "" Then


                                If .txt公費1給付率.Text = 1 Then
                                    cmd.CommandText = "UPDATE 様式第四 SET 公費1給付率 ='100' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                Else
                                    ' A fractional rate is stored as a percentage, so '0.9'
                                    ' becomes '90', and an empty box becomes '0'. A text equal to
                                    ' 1 takes the branch above and is stored as '100'.
                                    cmd.CommandText = "UPDATE 様式第四 SET 公費1給付率 ='" & Val(IIf(.txt公費1給付率.Text = "", 0, .txt公費1給付率.Text)) * 100 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If
                            If .txt公費2受給者番号.Text <> "" Then

                                If Val(.txt公費2給付率.Text) = 1 Then
                                    cmd.CommandText = "UPDATE 様式第四 SET 公費2給付率 ='100' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                Else
                                    cmd.CommandText = "UPDATE 様式第四 SET 公費2給付率 ='" & Val(IIf(.txt公費2給付率.Text = "", 0, .txt公費2給付率.Text)) * 100 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If
                            If .txt公費3受給者番号.Text <> "" Then


                                If Val(.txt公費3給付率.Text) = 1 Then
                                    cmd.CommandText = "UPDATE 様式第四 SET 公費3給付率 ='100' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                Else
                                    cmd.CommandText = "UPDATE 様式第四 SET 公費3給付率 ='" & Val(IIf(.txt公費3給付率.Text = "", 0, .txt公費3給付率.Text)) * 100 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                    cmd.ExecuteNonQuery()
                                End If
                            End If
                        End If

                        ' num4 totals 実績計 × 合成単位数 over every ds5 row, e.g. 10 × 400 + 2 × 120 =
                        ' 4240, and Val turns an empty cell into 0. The total is an Integer, so a
                        ' sum beyond its range throws and ends the save in the Catch.
                        Dim num4 As Integer = 0

                        For m As Integer = 1 To ds5.Rows.Count

                            num4 = num4 + Val(IIf(IsDBNull(ds5(m - 1)("実績計").ToString), 0, ds5(m - 1)("実績計").ToString)) * Val(IIf(IsDBNull(ds5(m - 1)("合成単位数").ToString), 0, ds5(m - 1)("合成単位数").ToString))

                        Next
                        cmd.CommandText = "UPDATE 様式第四 SET サービス単位数合計 ='" & num4 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        ' num5 is the same total scaled by the percentage in txt公費日数の割合1, so 4240
                        ' with 50 gives 2120. When that box is empty nothing is added and '0' is
                        ' stored. The running total is a Double until it is assigned back to the
                        ' Integer, so it is rounded to a whole number after each row.
                        Dim num5 As Integer = 0

                        For m As Integer = 1 To ds5.Rows.Count
                            If VALLATO.利用者登録.txt公費日数の割合1.Text <> "" Then
                                num5 = num5 + Val(IIf(IsDBNull(ds5(m - 1)("実績計").ToString), 0, ds5(m - 1)("実績計").ToString)) * Val(IIf(IsDBNull(ds5(m - 1)("合成単位数").ToString), 0, ds5(m - 1)("合成単位数").ToString)) * Val(IIf(VALLATO.利用者登録.txt公費日数の割合1.Text = "", 0, VALLATO.利用者登録.txt公費日数の割合1.Text)) / 100
                            End If
                        Next

                        cmd.CommandText = "UPDATE 様式第四 SET 公費対象単位数合計 ='" & num5 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        ' This records the return as a single sheet, 1 of 1, and writes 短期入所実日数
                        ' again from ds4(0).
                        cmd.CommandText = "UPDATE 様式第四 SET 短期入所実日数=?, " & "枚中='1', " & "枚目='1' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("短期入所実日数", IIf(IsDBNull(ds4(0)("予定計").ToString), "", ds4(0)("予定計").ToString))
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                        ' num is the plan unit total: the same product sum as num4, but multiplied
                        ' under late binding without Val. An empty cell cannot convert and throws
                        ' into the Catch. The result becomes 計画単位数, which the limit split and the
                        ' choice of insurance units below both read.
                        Dim num As Integer = 0
                        For o1 As Integer = 1 To ds5.Rows.Count
                            num = num + IIf(IsDBNull(ds5(o1 - 1)("実績計").ToString), 0, ds5(o1 - 1)("実績計").ToString) * IIf(IsDBNull(ds5(o1 - 1)("合成単位数").ToString), 0, ds5(o1 - 1)("合成単位数").ToString)

                        Next

                        cmd.CommandText = "UPDATE 様式第四 SET 計画単位数 ='" & num & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                        ' Limit-managed units are the plan units less the 9000 code's units, which
                        ' ds9 holds under that code (ds6's sum reads 単位数, which no line holds), e.g.
                        ' 4240 − 240 = 4000; with no 9000 code ds6 has no row and 0 is taken.
                        Dim 限度額管理対象外 As String = If(ds6.Rows.Count = 0, "", ds9.Select("サービスコード = '" & ds6(0)("サービスコード").ToString & "'")(0)("サービス単位数").ToString)
                        cmd.CommandText = "UPDATE 様式第四 SET 限度額管理対象単位数 ='" & num - Val(限度額管理対象外) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                        If IsDBNull(限度額管理対象外) = False Then

                            cmd.CommandText = "UPDATE 様式第四 SET 限度額管理対象外単位数 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' Val of an empty 限度額管理対象外 is 0. Without a 9000 code the column is
                            ' therefore set to 0 rather than left unchanged.
                            cmd.Parameters.AddWithValue("限度額管理対象外単位数", Val(限度額管理対象外))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()

                        End If
                        ' These read the 計画単位数 and 限度額管理対象単位数 written above.
                        ds1.Clear() : da1.Fill(ds1)
                        ' Assigning the read-back text to an Integer converts it with rounding,
                        ' and an empty column throws. The 計画単位数 and 限度額管理対象単位数 UPDATEs above must
                        ' therefore have run first.
                        Dim num1 As Integer = ds1(0)("計画単位数").ToString
                        Dim num2 As Integer = ds1(0)("限度額管理対象単位数").ToString
                        Dim num3 As Integer

                        If IsDBNull(ds1(0)("限度額管理対象外単位数").ToString) = False Then

                            num3 = Val(ds1(0)("限度額管理対象外単位数").ToString)

                        Else
                            num3 = 0
                        End If

                        ' Insurance units are the smaller of plan units and limit units, plus the units
                        ' outside the limit: plan 2236 with limit 1725 and 511 outside gives 2236.
                        If num1 <= num2 Then
                            cmd.CommandText = "UPDATE 様式第四 SET 給付単位数保険分 ='" & num1 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If

                        If num1 > num2 Then
                            cmd.CommandText = "UPDATE 様式第四 SET 給付単位数保険分 ='" & num2 + num3 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If

                        ' At most one of these five 級地区分 tests can match, and the matching one
                        ' copies a single ds7(0) price into 単位数単価. If none matches, 単位数単価 is not
                        ' written and keeps whatever the row held before this save.
                        If ds8(0)("級地区分").ToString = "特別区" Then
                            cmd.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("単位数単価", Format(ds7(0)("特別区").ToString, "##.#0").ToString)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If

                        If ds8(0)("級地区分").ToString = "特甲地" Then
                            cmd.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("単位数単価", Format(ds7(0)("特甲地").ToString, "##.#0").ToString)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If

                        If ds8(0)("級地区分").ToString = "甲地" Then
                            cmd.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("単位数単価", Format(ds7(0)("甲地").ToString, "##.#0").ToString)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If

                        If ds8(0)("級地区分").ToString = "乙地" Then
                            cmd.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("単位数単価", Format(ds7(0)("乙地").ToString, "##.#0").ToString)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If
                        If ds8(0)("級地区分").ToString = "その地" Then
                            cmd.CommandText = "UPDATE 様式第四 SET 単位数単価 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("単位数単価", Format(ds7(0)("その他").ToString, "##.#0").ToString)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If

                        Dim num6 As Integer
                        Dim num7 As Integer
                        ' ds1 is refilled so that the claim is computed from the price and
                        ' 給付単位数保険分 just written, not from the values read at the start.
                        ds1.Clear() : da1.Fill(ds1)
                        If IsDBNull(ds1(0)("単位数単価").ToString) = True Then
                            num6 = 0
                            num7 = 0
                        Else
                            ' num6 gets the product rounded by the Integer assignment, and num7
                            ' the same product truncated by Int; the larger of the two is stored.
                            num6 = IIf(IsDBNull(ds1(0)("給付単位数保険分").ToString), 0, Val(ds1(0)("給付単位数保険分").ToString)) * IIf(IsDBNull(ds1(0)("単位数単価").ToString), 0, Val(ds1(0)("単位数単価"))) * IIf(IsDBNull(ds1(0)("保険給付率").ToString * 100), 0, Val(ds1(0)("保険給付率").ToString)) / 100
                            num7 = Int(IIf(IsDBNull(ds1(0)("給付単位数保険分").ToString), 0, Val(ds1(0)("給付単位数保険分").ToString)) * IIf(IsDBNull(ds1(0)("単位数単価").ToString), 0, Val(ds1(0)("単位数単価"))) * IIf(IsDBNull(ds1(0)("保険給付率").ToString * 100), 0, Val(ds1(0)("保険給付率").ToString)) / 100)

                        End If
                        ' Example: 1234 units at 10.72 with rate 90 gives 11905.632. num6 rounds
                        ' this to 11906, num7 truncates it to 11905, and 11906 is stored.
                        If num6 >= num7 Then
                            cmd.CommandText = "UPDATE 様式第四 SET 保険請求額保険分 ='" & num6 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        Else
                            cmd.CommandText = "UPDATE 様式第四 SET 保険請求額保険分 ='" & num7 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                        End If

                        If ds3.Rows.Count <> 0 Then
                            ' When the first public payer number starts with 12, the 公費給付 row's
                            ' 短期入所療養介護本人負担額 is put into 利用者負担額公費分. The slot blocks below write the
                            ' same column again.
                            If ds3(0)("認定証公費負担者番号").ToString Like "12*" Then
                                cmd.CommandText = "UPDATE 様式第四 SET 利用者負担額公費分 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("利用者負担額公費分", IIf(IsDBNull(ds3(0)("短期入所療養介護本人負担額").ToString), "", ds3(0)("短期入所療養介護本人負担額").ToString))
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If
                        End If

                        If ds3.Rows.Count <> 0 Then

                            ' Slot 1 multiplies 実績計, 公費日数の割合1 from ds2(0) and 合成単位数 for each ds5
                            ' row, so a ratio of 1 leaves 4240 unchanged. All three slots write
                            ' the same 給付単位数公費分, 利用者負担額公費分 and 保険請求額公費分 columns. When several
                            ' recipient numbers are filled, the last filled slot's figures remain.
                            If .txt公費1受給者番号.Text <> "" Then

                                num4 = 0
                                For m As Integer = 1 To ds5.Rows.Count
                                    num4 = num4 + IIf(IsDBNull(ds5(m - 1)("実績計").ToString), 0, ds5(m - 1)("実績計").ToString) * IIf(IsDBNull(ds2(0)("公費日数の割合1").ToString), 0, ds2(0)("公費日数の割合1").ToString) * IIf(IsDBNull(ds5(m - 1)("合成単位数").ToString), 0, ds5(m - 1)("合成単位数").ToString)
                                Next

                                cmd.CommandText = "UPDATE 様式第四 SET 給付単位数公費分 ='" & num4 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()

                                cmd.CommandText = "UPDATE 様式第四 SET 利用者負担額公費分 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("利用者負担額公費分", IIf(IsDBNull(ds3(0)("短期入所療養介護本人負担額").ToString), "", ds3(0)("短期入所療養介護本人負担額").ToString))
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                                ' This refill makes the 給付単位数公費分 and 利用者負担額公費分 just written
                                ' readable, together with the 公費1給付率 and 保険給付率 stored earlier in
                                ' this save.
                                ds1.Clear() : da1.Fill(ds1)

                                If IsDBNull(ds1(0)("単位数単価").ToString) = True Then

                                    num6 = Int(0 - IIf(IsDBNull(ds1(0)("利用者負担額公費分").ToString), 0, Val(ds1(0)("利用者負担額公費分").ToString)))

                                Else

                                    num6 = Int(IIf(IsDBNull(ds1(0)("給付単位数公費分").ToString), 0, Val(ds1(0)("給付単位数公費分").ToString)) * IIf(IsDBNull(ds1(0)("単位数単価").ToString), 0, ds1(0)("単位数単価")) * (.txt公費1給付率.Text * 100 - .txt保険給付率.Text) / 100 - IIf(IsDBNull(ds1(0)("利用者負担額公費分").ToString), 0, Val(ds1(0)("利用者負担額公費分").ToString)))

                                End If
                                num6 = Int(IIf(IsDBNull(ds1(0)("給付単位数公費分").ToString), 0, Val(ds1(0)("給付単位数公費分").ToString)) * (.txt公費1給付率.Text * 100 - .txt保険給付率.Text) / 100 - IIf(IsDBNull(ds1(0)("利用者負担額公費分").ToString), 0, Val(ds1(0)("利用者負担額公費分").ToString)))
                                ' num1 still holds the 計画単位数 read above. The amount is
                                ' Int(Int(units × price) × (公費1給付率 − 保険給付率) / 100) −
                                ' 利用者負担額公費分.
                                cmd.CommandText = "UPDATE 様式第四 SET 保険請求額公費分 ='" & Int(Int(num1 * Val(ds1(0)("単位数単価").ToString)) * Val((ds1(0)("公費1給付率").ToString - Val(ds1(0)("保険給付率").ToString)) / 100)) - Val(ds1(0)("利用者負担額公費分").ToString) & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If .txt公費2受給者番号.Text <> "" Then
                                num4 = 0

                                For m As Integer = 1 To ds5.Rows.Count

                                    ' Each cell goes through Val, so an empty 実績計, 公費日数の割合2 or
                                    ' 合成単位数 counts as 0. A ratio of 1 gives the plain unit total.
                                    num4 = num4 + (IIf(IsDBNull(ds5(m - 1)("実績計").ToString), 0, Val(ds5(m - 1)("実績計").ToString)) * IIf(IsDBNull(ds2(0)("公費日数の割合2").ToString), 0, Val(ds2(0)("公費日数の割合2").ToString)) * IIf(IsDBNull(ds5(m - 1)("合成単位数").ToString), 0, Val(ds5(m - 1)("合成単位数").ToString)))
                                Next

                                cmd.CommandText = "UPDATE 様式第四 SET 給付単位数公費分 ='" & num4 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                                ' From here num1 holds the 給付単位数公費分 just written, so every later use
                                ' of num1 in this block sees that instead of the plan units.
                                ds1.Clear() : da1.Fill(ds1)
                                num1 = ds1(0)("給付単位数公費分").ToString
                                num2 = ds1(0)("単位数単価").ToString
                                Dim num8 As Integer = Int(num1 * Val(ds1(0)("単位数単価").ToString))
                                Dim num9 As Integer = Val(ds1(0)("公費2給付率").ToString)
                                Dim num10 As Integer = Int(num8 * num9)
                                cmd.CommandText = "UPDATE 様式第四 SET 利用者負担額公費分 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("利用者負担額公費分", IIf(IsDBNull(ds3(0)("短期入所療養介護本人負担額").ToString), "", ds3(0)("短期入所療養介護本人負担額").ToString))
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                                ' This refill makes the 利用者負担額公費分 just written the amount that is
                                ' subtracted below.
                                ds1.Clear() : da1.Fill(ds1)
                                Dim num11 As Integer = ds1(0)("利用者負担額公費分").ToString
                                ' Example: 1000 public units at 10.72 give Int(10720) = 10720.
                                ' With 公費2給付率 '100' and 保険給付率 '90' that becomes 1072, and a
                                ' 利用者負担額公費分 of 500 leaves 572.
                                num6 = Int(Int(num1 * Val(ds1(0)("単位数単価").ToString)) * ((Val(ds1(0)("公費2給付率").ToString) - Val(ds1(0)("保険給付率").ToString)) / 100) - Val(ds1(0)("利用者負担額公費分").ToString))
                                cmd.CommandText = "UPDATE 様式第四 SET 保険請求額公費分 ='" & num6 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            ' Slot 3 repeats slot 2 with 公費日数の割合3 and 公費3給付率 and writes the same
                            ' columns. Its figures therefore replace slot 2's when both recipient
                            ' numbers are filled.
                            If .txt公費3受給者番号.Text <> "" Then

                                num4 = 0

                                For m As Integer = 1 To ds5.Rows.Count

                                    num4 = num4 + IIf(IsDBNull(ds5(m - 1)("実績計").ToString), 0, Val(ds5(m - 1)("実績計").ToString)) * IIf(IsDBNull(ds2(0)("公費日数の割合3").ToString), 0, Val(ds2(0)("公費日数の割合3").ToString)) * IIf(IsDBNull(ds5(m - 1)("合成単位数").ToString), 0, Val(ds5(m - 1)("合成単位数").ToString))
                                Next

                                cmd.CommandText = "UPDATE 様式第四 SET 給付単位数公費分 ='" & num4 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                                ds1.Clear() : da1.Fill(ds1)
                                num1 = ds1(0)("給付単位数公費分").ToString
                                num2 = ds1(0)("単位数単価").ToString
                                Dim num8 As Integer = Int(num1 * Val(ds1(0)("単位数単価").ToString))
                                Dim num9 As Integer = Val(ds1(0)("公費3給付率").ToString)
                                Dim num10 As Integer = Int(num8 * num9)
                                cmd.CommandText = "UPDATE 様式第四 SET 利用者負担額公費分 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.Parameters.AddWithValue("利用者負担額公費分", IIf(IsDBNull(ds3(0)("短期入所療養介護本人負担額").ToString), "", ds3(0)("短期入所療養介護本人負担額").ToString))
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()

                                ds1.Clear() : da1.Fill(ds1)
                                Dim num11 As Integer = ds1(0)("利用者負担額公費分").ToString

                                num6 = Int(Int(num1 * Val(ds1(0)("単位数単価").ToString)) * ((Val(ds1(0)("公費3給付率").ToString) - Val(ds1(0)("保険給付率").ToString)) / 100) - Val(ds1(0)("利用者負担額公費分").ToString))
                                cmd.CommandText = "UPDATE 様式第四 SET 保険請求額公費分 ='" & num6 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                        End If

                        ' This final refill gives the insurance claim, the public claim and the
                        ' public user share as all the earlier steps left them. The user's own
                        ' share below is what remains of the full cost.
                        ds1.Clear() : da1.Fill(ds1)
                        num4 = Val(ds1(0)("給付単位数保険分").ToString)
                        num6 = Val(ds1(0)("単位数単価").ToString)
                        num7 = Int(Int(num4 * Val(ds1(0)("単位数単価").ToString)) * Val(ds1(0)("保険給付率").ToString) / 100)

                        If IsDBNull(ds1(0)("保険請求額公費分").ToString) = False Then

                            num6 = Val(ds1(0)("保険請求額公費分").ToString)

                        Else
                            num6 = 0
                        End If

                        If IsDBNull(ds1(0)("単位数単価").ToString) = True Then
                            num6 = Int(0 * IIf(IsDBNull(ds1(0)("単位数単価").ToString), 0, ds1(0)("単位数単価")) - IIf(IsDBNull(ds1(0)("保険請求額保険分").ToString), 0, ds1(0)("保険請求額保険分").ToString)) - IIf(IsDBNull(ds1(0)("保険請求額公費分").ToString), 0, Val(ds1(0)("保険請求額公費分").ToString)) - IIf(IsDBNull(ds1(0)("利用者負担額公費分").ToString), 0, Val(ds1(0)("利用者負担額公費分").ToString))

                        Else
                            ' 利用者負担額保険分 is the full cost, units × price, less the insurance claim
                            ' with that difference truncated, then less the public claim and the
                            ' public user share. Example: Int(4000 × 10.72 − 38592) − 0 − 0 =
                            ' 4288.
                            num6 = Int(IIf(IsDBNull(ds1(0)("給付単位数保険分").ToString), 0, Val(ds1(0)("給付単位数保険分").ToString)) * IIf(IsDBNull(ds1(0)("単位数単価").ToString), 0, ds1(0)("単位数単価")) - IIf(IsDBNull(ds1(0)("保険請求額保険分").ToString), 0, ds1(0)("保険請求額保険分").ToString)) - IIf(IsDBNull(ds1(0)("保険請求額公費分").ToString), 0, Val(ds1(0)("保険請求額公費分").ToString)) - IIf(IsDBNull(ds1(0)("利用者負担額公費分").ToString), 0, Val(ds1(0)("利用者負担額公費分").ToString))
                        End If

                        cmd.CommandText = "UPDATE 様式第四 SET 利用者負担額保険分 ='" & num6 & "' " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                        ' 特定治療: 合計 of the treatment points (1点10円), with the figures 様式第四保存.保存2 writes for 様式第四.
                        cmd.CommandText = "UPDATE 様式第四 SET 保険分特定治療給付単位数 =?, 保険分特定治療給付率 =?, 保険分特定治療請求額 =?, 保険分特定治療利用者負担額 =?, 公費分特定治療給付単位数 =?, 公費分特定治療給付率 =?, 公費分特定治療請求額 =?, 公費分特定治療利用者負担額 =? WHERE 整理番号 =?"
                        ' Example with 合計 200 points, 保険給付率 '90' and 公費1給付率 '1': 保険分 = 200 × 10 ×
                        ' 90 / 100 = 1800, and 公費分 = 200 × 10 × (100 − 90) / 100 = 200. 点 is a
                        ' Long, so a fractional 合計 is rounded when assigned.
                        Dim 点 As Long = Val(ds1(0)("合計").ToString), 保険分 As Double = 点 * 10 * Val(.txt保険給付率.Text) / 100, 公費分 As Double = 点 * 10 * (Val(.txt公費1給付率.Text) * 100 - Val(.txt保険給付率.Text)) / 100
                        ' The nine values bind by position to the eight SET placeholders and then
                        ' to the WHERE placeholder. With the numbers above they are 200, 90, 1800,
                        ' 0, 200, 100, 200, 0 and the 整理番号. Every parameter is named '?', and
                        ' OleDb ignores the name.
                        For Each 値 As Object In New Object() {点, Val(.txt保険給付率.Text), 保険分, 点 * 10 - 保険分 - 点, 点, Val(.txt公費1給付率.Text) * 100, 公費分, 点 - 公費分, Val(提供サービス_実績フォロー.txt整理番号.Text)}
                            cmd.Parameters.AddWithValue("?", 値)
                        Next
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                        If .txt公費1受給者番号.Text <> "" Then
                            ' The 46 AddWithValue calls follow the 46 placeholders of this SET
                            ' list in order. Each slot copies the same ds4(0) columns, and the
                            ' targets differ only in the public-day and public-amount columns:
                            ' 11–14 here, 21–24 for slot 2 and 31–34 for slot 3. Every other
                            ' column is rewritten with identical values.
                            cmd.CommandText = "UPDATE 様式第四 SET サービス内容1=?, " & "サービス内容2=?, " & "サービス内容3=?, " & "サービス内容4=?, " & "サービスコード1 =?, " & "サービスコード2 =?, " & "サービスコード3 =?, " & "サービスコード4 =?, " & "費用単価1 =?, " & "費用単価2 =?, " & "費用単価3 =?, " & "費用単価4 =?, " & "負担限度額1 =?, " & "負担限度額2 =?, " & "負担限度額3 =?, " & "負担限度額4 =?, " & "日数1 =?, " & "日数2 =?, " & "日数3 =?, " & "日数4 =?, " & "費用額1 =?, " & "費用額2 =?, " & "費用額3 =?, " & "費用額4 =?, " & "保険分1 =?, " & "保険分2 =?, " & "保険分3 =?, " & "保険分4 =?, " & "公費日数11 =?, " & "公費日数12 =?, " & "公費日数13 =?, " & "公費日数14 =?, " & "公費分11 =?, " & "公費分12 =?, " & "公費分13 =?, " & "公費分14 =?, " & "利用者負担額1 =?, " & "利用者負担額2 =?, " & "利用者負担額3 =?, " & "利用者負担額4 =?, " & "費用額合計 =?, " & "公費分合計 =?, " & "利用者負担額合計 =?, " & "保険分請求額 =?, " & "公費分請求額 =?, " & "公費分本人負担月額 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("サービス内容1", IIf(IsDBNull(ds4(0)("サービス内容1").ToString), "", ds4(0)("サービス内容1").ToString))
                            cmd.Parameters.AddWithValue("サービス内容2", IIf(IsDBNull(ds4(0)("サービス内容2").ToString), "", ds4(0)("サービス内容2").ToString))
                            cmd.Parameters.AddWithValue("サービス内容3", IIf(IsDBNull(ds4(0)("サービス内容3").ToString), "", ds4(0)("サービス内容3").ToString))
                            cmd.Parameters.AddWithValue("サービス内容4", IIf(IsDBNull(ds4(0)("サービス内容4").ToString), "", ds4(0)("サービス内容4").ToString))
                            cmd.Parameters.AddWithValue("サービスコード1", IIf(IsDBNull(ds4(0)("サービスコード1").ToString), "", ds4(0)("サービスコード1").ToString))
                            cmd.Parameters.AddWithValue("サービスコード2", IIf(IsDBNull(ds4(0)("サービスコード2").ToString), "", ds4(0)("サービスコード2").ToString))
                            cmd.Parameters.AddWithValue("サービスコード3", IIf(IsDBNull(ds4(0)("サービスコード3").ToString), "", ds4(0)("サービスコード3").ToString))
                            cmd.Parameters.AddWithValue("サービスコード4", IIf(IsDBNull(ds4(0)("サービスコード4").ToString), "", ds4(0)("サービスコード4").ToString))
                            cmd.Parameters.AddWithValue("費用単価1", IIf(IsDBNull(ds4(0)("費用単価1").ToString), "", ds4(0)("費用単価1").ToString))
                            cmd.Parameters.AddWithValue("費用単価2", IIf(IsDBNull(ds4(0)("費用単価2").ToString), "", ds4(0)("費用単価2").ToString))
                            cmd.Parameters.AddWithValue("費用単価3", IIf(IsDBNull(ds4(0)("費用単価3").ToString), "", ds4(0)("費用単価3").ToString))
                            cmd.Parameters.AddWithValue("費用単価4", IIf(IsDBNull(ds4(0)("費用単価4").ToString), "", ds4(0)("費用単価4").ToString))
                            cmd.Parameters.AddWithValue("負担限度額1", IIf(IsDBNull(ds4(0)("負担限度額1").ToString), "", ds4(0)("負担限度額1").ToString))
                            cmd.Parameters.AddWithValue("負担限度額2", IIf(IsDBNull(ds4(0)("負担限度額2").ToString), "", ds4(0)("負担限度額2").ToString))
                            cmd.Parameters.AddWithValue("負担限度額3", IIf(IsDBNull(ds4(0)("負担限度額3").ToString), "", ds4(0)("負担限度額3").ToString))
                            cmd.Parameters.AddWithValue("負担限度額4", IIf(IsDBNull(ds4(0)("負担限度額4").ToString), "", ds4(0)("負担限度額4").ToString))
                            cmd.Parameters.AddWithValue("日数1", IIf(IsDBNull(ds4(0)("日数1").ToString), "", ds4(0)("日数1").ToString))
                            cmd.Parameters.AddWithValue("日数2", IIf(IsDBNull(ds4(0)("日数2").ToString), "", ds4(0)("日数2").ToString))
                            cmd.Parameters.AddWithValue("日数3", IIf(IsDBNull(ds4(0)("日数3").ToString), "", ds4(0)("日数3").ToString))
                            cmd.Parameters.AddWithValue("日数4", IIf(IsDBNull(ds4(0)("日数3").ToString), "", ds4(0)("日数4").ToString))
                            cmd.Parameters.AddWithValue("費用額1", IIf(IsDBNull(ds4(0)("費用額1").ToString), "", ds4(0)("費用額1").ToString))
                            cmd.Parameters.AddWithValue("費用額2", IIf(IsDBNull(ds4(0)("費用額2").ToString), "", ds4(0)("費用額2").ToString))
                            cmd.Parameters.AddWithValue("費用額3", IIf(IsDBNull(ds4(0)("費用額3").ToString), "", ds4(0)("費用額3").ToString))
                            cmd.Parameters.AddWithValue("費用額4", IIf(IsDBNull(ds4(0)("費用額4").ToString), "", ds4(0)("費用額4").ToString))
                            cmd.Parameters.AddWithValue("保険分1", IIf(IsDBNull(ds4(0)("保険分1").ToString), "", ds4(0)("保険分1").ToString))
                            cmd.Parameters.AddWithValue("保険分2", IIf(IsDBNull(ds4(0)("保険分2").ToString), "", ds4(0)("保険分2").ToString))
                            cmd.Parameters.AddWithValue("保険分3", IIf(IsDBNull(ds4(0)("保険分3").ToString), "", ds4(0)("保険分3").ToString))
                            cmd.Parameters.AddWithValue("保険分4", IIf(IsDBNull(ds4(0)("保険分4").ToString), "", ds4(0)("保険分4").ToString))
                            cmd.Parameters.AddWithValue("公費日数11", IIf(IsDBNull(ds4(0)("公費日数1").ToString), "", ds4(0)("公費日数1").ToString))
                            cmd.Parameters.AddWithValue("公費日数12", IIf(IsDBNull(ds4(0)("公費日数2").ToString), "", ds4(0)("公費日数2").ToString))
                            cmd.Parameters.AddWithValue("公費日数13", IIf(IsDBNull(ds4(0)("公費日数3").ToString), "", ds4(0)("公費日数3").ToString))
                            cmd.Parameters.AddWithValue("公費日数14", IIf(IsDBNull(ds4(0)("公費日数4").ToString), "", ds4(0)("公費日数4").ToString))
                            cmd.Parameters.AddWithValue("公費分11", IIf(IsDBNull(ds4(0)("公費分1").ToString), "", ds4(0)("公費分1").ToString))
                            cmd.Parameters.AddWithValue("公費分12", IIf(IsDBNull(ds4(0)("公費分2").ToString), "", ds4(0)("公費分2").ToString))
                            cmd.Parameters.AddWithValue("公費分13", IIf(IsDBNull(ds4(0)("公費分3").ToString), "", ds4(0)("公費分3").ToString))
                            cmd.Parameters.AddWithValue("公費分14", IIf(IsDBNull(ds4(0)("公費分4").ToString), "", ds4(0)("公費分4").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額1", IIf(IsDBNull(ds4(0)("利用者負担額1").ToString), "", ds4(0)("利用者負担額1").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額2", IIf(IsDBNull(ds4(0)("利用者負担額2").ToString), "", ds4(0)("利用者負担額2").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額3", IIf(IsDBNull(ds4(0)("利用者負担額3").ToString), "", ds4(0)("利用者負担額3").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額4", IIf(IsDBNull(ds4(0)("利用者負担額4").ToString), "", ds4(0)("利用者負担額4").ToString))
                            cmd.Parameters.AddWithValue("費用額合計", IIf(IsDBNull(ds4(0)("費用額合計").ToString), "", ds4(0)("費用額合計").ToString))
                            cmd.Parameters.AddWithValue("公費分合計", IIf(IsDBNull(ds4(0)("公費分合計").ToString), "", ds4(0)("公費分合計").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額合計", IIf(IsDBNull(ds4(0)("利用者負担額合計").ToString), "", ds4(0)("利用者負担額合計").ToString))
                            cmd.Parameters.AddWithValue("保険分請求額", IIf(IsDBNull(ds4(0)("保険分請求額").ToString), "", ds4(0)("保険分請求額").ToString))
                            cmd.Parameters.AddWithValue("公費分請求額", IIf(IsDBNull(ds4(0)("公費分請求額").ToString), "", ds4(0)("公費分請求額").ToString))
                            cmd.Parameters.AddWithValue("公費分本人負担月額", IIf(IsDBNull(ds4(0)("公費分本人負担月額").ToString), "", ds4(0)("公費分本人負担月額").ToString))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If

                        If .txt公費2受給者番号.Text <> "" Then
                            ' Slot 2 copies ds4(0) the same way, placing 公費日数1–4 and 公費分1–4 into
                            ' 公費日数21–24 and 公費分21–24.
                            cmd.CommandText = "UPDATE 様式第四 SET サービス内容1=?, " & "サービス内容2=?, " & "サービス内容3=?, " & "サービス内容4=?, " & "サービスコード1 =?, " & "サービスコード2 =?, " & "サービスコード3 =?, " & "サービスコード4 =?, " & "費用単価1 =?, " & "費用単価2 =?, " & "費用単価3 =?, " & "費用単価4 =?, " & "負担限度額1 =?, " & "負担限度額2 =?, " & "負担限度額3 =?, " & "負担限度額4 =?, " & "日数1 =?, " & "日数2 =?, " & "日数3 =?, " & "日数4 =?, " & "費用額1 =?, " & "費用額2 =?, " & "費用額3 =?, " & "費用額4 =?, " & "保険分1 =?, " & "保険分2 =?, " & "保険分3 =?, " & "保険分4 =?, " & "公費日数21 =?, " & "公費日数22 =?, " & "公費日数23 =?, " & "公費日数24 =?, " & "公費分21 =?, " & "公費分22 =?, " & "公費分23 =?, " & "公費分24 =?, " & "利用者負担額1 =?, " & "利用者負担額2 =?, " & "利用者負担額3 =?, " & "利用者負担額4 =?, " & "費用額合計 =?, " & "公費分合計 =?, " & "利用者負担額合計 =?, " & "保険分請求額 =?, " & "公費分請求額 =?, " & "公費分本人負担月額 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("サービス内容1", IIf(IsDBNull(ds4(0)("サービス内容1").ToString), "", ds4(0)("サービス内容1").ToString))
                            cmd.Parameters.AddWithValue("サービス内容2", IIf(IsDBNull(ds4(0)("サービス内容2").ToString), "", ds4(0)("サービス内容2").ToString))
                            cmd.Parameters.AddWithValue("サービス内容3", IIf(IsDBNull(ds4(0)("サービス内容3").ToString), "", ds4(0)("サービス内容3").ToString))
                            cmd.Parameters.AddWithValue("サービス内容4", IIf(IsDBNull(ds4(0)("サービス内容4").ToString), "", ds4(0)("サービス内容4").ToString))
                            cmd.Parameters.AddWithValue("サービスコード1", IIf(IsDBNull(ds4(0)("サービスコード1").ToString), "", ds4(0)("サービスコード1").ToString))
                            cmd.Parameters.AddWithValue("サービスコード2", IIf(IsDBNull(ds4(0)("サービスコード2").ToString), "", ds4(0)("サービスコード2").ToString))
                            cmd.Parameters.AddWithValue("サービスコード3", IIf(IsDBNull(ds4(0)("サービスコード3").ToString), "", ds4(0)("サービスコード3").ToString))
                            cmd.Parameters.AddWithValue("サービスコード4", IIf(IsDBNull(ds4(0)("サービスコード4").ToString), "", ds4(0)("サービスコード4").ToString))
                            cmd.Parameters.AddWithValue("費用単価1", IIf(IsDBNull(ds4(0)("費用単価1").ToString), "", ds4(0)("費用単価1").ToString))
                            cmd.Parameters.AddWithValue("費用単価2", IIf(IsDBNull(ds4(0)("費用単価2").ToString), "", ds4(0)("費用単価2").ToString))
                            cmd.Parameters.AddWithValue("費用単価3", IIf(IsDBNull(ds4(0)("費用単価3").ToString), "", ds4(0)("費用単価3").ToString))
                            cmd.Parameters.AddWithValue("費用単価4", IIf(IsDBNull(ds4(0)("費用単価4").ToString), "", ds4(0)("費用単価4").ToString))
                            cmd.Parameters.AddWithValue("負担限度額1", IIf(IsDBNull(ds4(0)("負担限度額1").ToString), "", ds4(0)("負担限度額1").ToString))
                            cmd.Parameters.AddWithValue("負担限度額2", IIf(IsDBNull(ds4(0)("負担限度額2").ToString), "", ds4(0)("負担限度額2").ToString))
                            cmd.Parameters.AddWithValue("負担限度額3", IIf(IsDBNull(ds4(0)("負担限度額3").ToString), "", ds4(0)("負担限度額3").ToString))
                            cmd.Parameters.AddWithValue("負担限度額4", IIf(IsDBNull(ds4(0)("負担限度額4").ToString), "", ds4(0)("負担限度額4").ToString))
                            cmd.Parameters.AddWithValue("日数1", IIf(IsDBNull(ds4(0)("日数1").ToString), "", ds4(0)("日数1").ToString))
                            cmd.Parameters.AddWithValue("日数2", IIf(IsDBNull(ds4(0)("日数2").ToString), "", ds4(0)("日数2").ToString))
                            cmd.Parameters.AddWithValue("日数3", IIf(IsDBNull(ds4(0)("日数3").ToString), "", ds4(0)("日数3").ToString))
                            cmd.Parameters.AddWithValue("日数4", IIf(IsDBNull(ds4(0)("日数3").ToString), "", ds4(0)("日数4").ToString))
                            cmd.Parameters.AddWithValue("費用額1", IIf(IsDBNull(ds4(0)("費用額1").ToString), "", ds4(0)("費用額1").ToString))
                            cmd.Parameters.AddWithValue("費用額2", IIf(IsDBNull(ds4(0)("費用額2").ToString), "", ds4(0)("費用額2").ToString))
                            cmd.Parameters.AddWithValue("費用額3", IIf(IsDBNull(ds4(0)("費用額3").ToString), "", ds4(0)("費用額3").ToString))
                            cmd.Parameters.AddWithValue("費用額4", IIf(IsDBNull(ds4(0)("費用額4").ToString), "", ds4(0)("費用額4").ToString))
                            cmd.Parameters.AddWithValue("保険分1", IIf(IsDBNull(ds4(0)("保険分1").ToString), "", ds4(0)("保険分1").ToString))
                            cmd.Parameters.AddWithValue("保険分2", IIf(IsDBNull(ds4(0)("保険分2").ToString), "", ds4(0)("保険分2").ToString))
                            cmd.Parameters.AddWithValue("保険分3", IIf(IsDBNull(ds4(0)("保険分3").ToString), "", ds4(0)("保険分3").ToString))
                            cmd.Parameters.AddWithValue("保険分4", IIf(IsDBNull(ds4(0)("保険分4").ToString), "", ds4(0)("保険分4").ToString))
                            cmd.Parameters.AddWithValue("公費日数21", IIf(IsDBNull(ds4(0)("公費日数1").ToString), "", ds4(0)("公費日数1").ToString))
                            cmd.Parameters.AddWithValue("公費日数22", IIf(IsDBNull(ds4(0)("公費日数2").ToString), "", ds4(0)("公費日数2").ToString))
                            cmd.Parameters.AddWithValue("公費日数23", IIf(IsDBNull(ds4(0)("公費日数3").ToString), "", ds4(0)("公費日数3").ToString))
                            cmd.Parameters.AddWithValue("公費日数24", IIf(IsDBNull(ds4(0)("公費日数4").ToString), "", ds4(0)("公費日数4").ToString))
                            cmd.Parameters.AddWithValue("公費分21", IIf(IsDBNull(ds4(0)("公費分1").ToString), "", ds4(0)("公費分1").ToString))
                            cmd.Parameters.AddWithValue("公費分22", IIf(IsDBNull(ds4(0)("公費分2").ToString), "", ds4(0)("公費分2").ToString))
                            cmd.Parameters.AddWithValue("公費分23", IIf(IsDBNull(ds4(0)("公費分3").ToString), "", ds4(0)("公費分3").ToString))
                            cmd.Parameters.AddWithValue("公費分24", IIf(IsDBNull(ds4(0)("公費分4").ToString), "", ds4(0)("公費分4").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額1", IIf(IsDBNull(ds4(0)("利用者負担額1").ToString), "", ds4(0)("利用者負担額1").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額2", IIf(IsDBNull(ds4(0)("利用者負担額2").ToString), "", ds4(0)("利用者負担額2").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額3", IIf(IsDBNull(ds4(0)("利用者負担額3").ToString), "", ds4(0)("利用者負担額3").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額4", IIf(IsDBNull(ds4(0)("利用者負担額4").ToString), "", ds4(0)("利用者負担額4").ToString))
                            cmd.Parameters.AddWithValue("費用額合計", IIf(IsDBNull(ds4(0)("費用額合計").ToString), "", ds4(0)("費用額合計").ToString))
                            cmd.Parameters.AddWithValue("公費分合計", IIf(IsDBNull(ds4(0)("公費分合計").ToString), "", ds4(0)("公費分合計").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額合計", IIf(IsDBNull(ds4(0)("利用者負担額合計").ToString), "", ds4(0)("利用者負担額合計").ToString))
                            cmd.Parameters.AddWithValue("保険分請求額", IIf(IsDBNull(ds4(0)("保険分請求額").ToString), "", ds4(0)("保険分請求額").ToString))
                            cmd.Parameters.AddWithValue("公費分請求額", IIf(IsDBNull(ds4(0)("公費分請求額").ToString), "", ds4(0)("公費分請求額").ToString))
                            cmd.Parameters.AddWithValue("公費分本人負担月額", IIf(IsDBNull(ds4(0)("公費分本人負担月額").ToString), "", ds4(0)("公費分本人負担月額").ToString))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If

                        If .txt公費3受給者番号.Text <> "" Then
                            ' Slot 3 copies ds4(0) the same way, placing 公費日数1–4 and 公費分1–4 into
                            ' 公費日数31–34 and 公費分31–34.
                            cmd.CommandText = "UPDATE 様式第四 SET サービス内容1=?, " & "サービス内容2=?, " & "サービス内容3=?, " & "サービス内容4=?, " & "サービスコード1 =?, " & "サービスコード2 =?, " & "サービスコード3 =?, " & "サービスコード4 =?, " & "費用単価1 =?, " & "費用単価2 =?, " & "費用単価3 =?, " & "費用単価4 =?, " & "負担限度額1 =?, " & "負担限度額2 =?, " & "負担限度額3 =?, " & "負担限度額4 =?, " & "日数1 =?, " & "日数2 =?, " & "日数3 =?, " & "日数4 =?, " & "費用額1 =?, " & "費用額2 =?, " & "費用額3 =?, " & "費用額4 =?, " & "保険分1 =?, " & "保険分2 =?, " & "保険分3 =?, " & "保険分4 =?, " & "公費日数31 =?, " & "公費日数32 =?, " & "公費日数33 =?, " & "公費日数34 =?, " & "公費分31 =?, " & "公費分32 =?, " & "公費分33 =?, " & "公費分34 =?, " & "利用者負担額1 =?, " & "利用者負担額2 =?, " & "利用者負担額3 =?, " & "利用者負担額4 =?, " & "費用額合計 =?, " & "公費分合計 =?, " & "利用者負担額合計 =?, " & "保険分請求額 =?, " & "公費分請求額 =?, " & "公費分本人負担月額 =? " & "WHERE 整理番号=" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("サービス内容1", IIf(IsDBNull(ds4(0)("サービス内容1").ToString), "", ds4(0)("サービス内容1").ToString))
                            cmd.Parameters.AddWithValue("サービス内容2", IIf(IsDBNull(ds4(0)("サービス内容2").ToString), "", ds4(0)("サービス内容2").ToString))
                            cmd.Parameters.AddWithValue("サービス内容3", IIf(IsDBNull(ds4(0)("サービス内容3").ToString), "", ds4(0)("サービス内容3").ToString))
                            cmd.Parameters.AddWithValue("サービス内容4", IIf(IsDBNull(ds4(0)("サービス内容4").ToString), "", ds4(0)("サービス内容4").ToString))
                            cmd.Parameters.AddWithValue("サービスコード1", IIf(IsDBNull(ds4(0)("サービスコード1").ToString), "", ds4(0)("サービスコード1").ToString))
                            cmd.Parameters.AddWithValue("サービスコード2", IIf(IsDBNull(ds4(0)("サービスコード2").ToString), "", ds4(0)("サービスコード2").ToString))
                            cmd.Parameters.AddWithValue("サービスコード3", IIf(IsDBNull(ds4(0)("サービスコード3").ToString), "", ds4(0)("サービスコード3").ToString))
                            cmd.Parameters.AddWithValue("サービスコード4", IIf(IsDBNull(ds4(0)("サービスコード4").ToString), "", ds4(0)("サービスコード4").ToString))
                            cmd.Parameters.AddWithValue("費用単価1", IIf(IsDBNull(ds4(0)("費用単価1").ToString), "", ds4(0)("費用単価1").ToString))
                            cmd.Parameters.AddWithValue("費用単価2", IIf(IsDBNull(ds4(0)("費用単価2").ToString), "", ds4(0)("費用単価2").ToString))
                            cmd.Parameters.AddWithValue("費用単価3", IIf(IsDBNull(ds4(0)("費用単価3").ToString), "", ds4(0)("費用単価3").ToString))
                            cmd.Parameters.AddWithValue("費用単価4", IIf(IsDBNull(ds4(0)("費用単価4").ToString), "", ds4(0)("費用単価4").ToString))
                            cmd.Parameters.AddWithValue("負担限度額1", IIf(IsDBNull(ds4(0)("負担限度額1").ToString), "", ds4(0)("負担限度額1").ToString))
                            cmd.Parameters.AddWithValue("負担限度額2", IIf(IsDBNull(ds4(0)("負担限度額2").ToString), "", ds4(0)("負担限度額2").ToString))
                            cmd.Parameters.AddWithValue("負担限度額3", IIf(IsDBNull(ds4(0)("負担限度額3").ToString), "", ds4(0)("負担限度額3").ToString))
                            cmd.Parameters.AddWithValue("負担限度額4", IIf(IsDBNull(ds4(0)("負担限度額4").ToString), "", ds4(0)("負担限度額4").ToString))
                            cmd.Parameters.AddWithValue("日数1", IIf(IsDBNull(ds4(0)("日数1").ToString), "", ds4(0)("日数1").ToString))
                            cmd.Parameters.AddWithValue("日数2", IIf(IsDBNull(ds4(0)("日数2").ToString), "", ds4(0)("日数2").ToString))
                            cmd.Parameters.AddWithValue("日数3", IIf(IsDBNull(ds4(0)("日数3").ToString), "", ds4(0)("日数3").ToString))
                            cmd.Parameters.AddWithValue("日数4", IIf(IsDBNull(ds4(0)("日数3").ToString), "", ds4(0)("日数4").ToString))
                            cmd.Parameters.AddWithValue("費用額1", IIf(IsDBNull(ds4(0)("費用額1").ToString), "", ds4(0)("費用額1").ToString))
                            cmd.Parameters.AddWithValue("費用額2", IIf(IsDBNull(ds4(0)("費用額2").ToString), "", ds4(0)("費用額2").ToString))
                            cmd.Parameters.AddWithValue("費用額3", IIf(IsDBNull(ds4(0)("費用額3").ToString), "", ds4(0)("費用額3").ToString))
                            cmd.Parameters.AddWithValue("費用額4", IIf(IsDBNull(ds4(0)("費用額4").ToString), "", ds4(0)("費用額4").ToString))
                            cmd.Parameters.AddWithValue("保険分1", IIf(IsDBNull(ds4(0)("保険分1").ToString), "", ds4(0)("保険分1").ToString))
                            cmd.Parameters.AddWithValue("保険分2", IIf(IsDBNull(ds4(0)("保険分2").ToString), "", ds4(0)("保険分2").ToString))
                            cmd.Parameters.AddWithValue("保険分3", IIf(IsDBNull(ds4(0)("保険分3").ToString), "", ds4(0)("保険分3").ToString))
                            cmd.Parameters.AddWithValue("保険分4", IIf(IsDBNull(ds4(0)("保険分4").ToString), "", ds4(0)("保険分4").ToString))
                            cmd.Parameters.AddWithValue("公費日数31", IIf(IsDBNull(ds4(0)("公費日数1").ToString), "", ds4(0)("公費日数1").ToString))
                            cmd.Parameters.AddWithValue("公費日数32", IIf(IsDBNull(ds4(0)("公費日数2").ToString), "", ds4(0)("公費日数2").ToString))
                            cmd.Parameters.AddWithValue("公費日数33", IIf(IsDBNull(ds4(0)("公費日数3").ToString), "", ds4(0)("公費日数3").ToString))
                            cmd.Parameters.AddWithValue("公費日数34", IIf(IsDBNull(ds4(0)("公費日数4").ToString), "", ds4(0)("公費日数4").ToString))
                            cmd.Parameters.AddWithValue("公費分31", IIf(IsDBNull(ds4(0)("公費分1").ToString), "", ds4(0)("公費分1").ToString))
                            cmd.Parameters.AddWithValue("公費分32", IIf(IsDBNull(ds4(0)("公費分2").ToString), "", ds4(0)("公費分2").ToString))
                            cmd.Parameters.AddWithValue("公費分33", IIf(IsDBNull(ds4(0)("公費分3").ToString), "", ds4(0)("公費分3").ToString))
                            cmd.Parameters.AddWithValue("公費分34", IIf(IsDBNull(ds4(0)("公費分4").ToString), "", ds4(0)("公費分4").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額1", IIf(IsDBNull(ds4(0)("利用者負担額1").ToString), "", ds4(0)("利用者負担額1").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額2", IIf(IsDBNull(ds4(0)("利用者負担額2").ToString), "", ds4(0)("利用者負担額2").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額3", IIf(IsDBNull(ds4(0)("利用者負担額3").ToString), "", ds4(0)("利用者負担額3").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額4", IIf(IsDBNull(ds4(0)("利用者負担額4").ToString), "", ds4(0)("利用者負担額4").ToString))
                            cmd.Parameters.AddWithValue("費用額合計", IIf(IsDBNull(ds4(0)("費用額合計").ToString), "", ds4(0)("費用額合計").ToString))
                            cmd.Parameters.AddWithValue("公費分合計", IIf(IsDBNull(ds4(0)("公費分合計").ToString), "", ds4(0)("公費分合計").ToString))
                            cmd.Parameters.AddWithValue("利用者負担額合計", IIf(IsDBNull(ds4(0)("利用者負担額合計").ToString), "", ds4(0)("利用者負担額合計").ToString))
                            cmd.Parameters.AddWithValue("保険分請求額", IIf(IsDBNull(ds4(0)("保険分請求額").ToString), "", ds4(0)("保険分請求額").ToString))
                            cmd.Parameters.AddWithValue("公費分請求額", IIf(IsDBNull(ds4(0)("公費分請求額").ToString), "", ds4(0)("公費分請求額").ToString))
                            cmd.Parameters.AddWithValue("公費分本人負担月額", IIf(IsDBNull(ds4(0)("公費分本人負担月額").ToString), "", ds4(0)("公費分本人負担月額").ToString))
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If
                    Catch ex As Exception
                        ' The message carries the exception text and nothing is rolled back.
                        ' Execution then continues after End If into the 請求書 phase, which reads
                        ' ds1 as far as the updates got.
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    Finally
                        If cn1 IsNot Nothing Then
                            ' Dispose closes cn1 whether the updates finished or threw.
                            cn1.Dispose()
                        End If
                    End Try
                End With
            End If
            ' This runs only when an invoice row for this 整理番号 and month was found. It reads
            ' ds1(0) again, as the UPDATEs above left it, so an empty ds1 throws into the Catch.
            ds1.Clear() : da1.Fill(ds1)
            ' ds10 was read before any update, so this test depends only on a 請求書 row having
            ' existed for this 整理番号 and the derived month when the save began.
            If ds10.Rows.Count > 0 Then
                Dim cn1 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Try
                    Dim cmd As OleDb.OleDbCommand = cn1.CreateCommand
                    cn1.Open()
                    ' This WHERE uses the 整理番号 on 利用者登録, not the one on 提供サービス_実績フォロー, and has no
                    ' month condition. Every 請求書 row with that number therefore gets these values,
                    ' and 件数 is fixed at '1'.
                    cmd.CommandText = "UPDATE 請求書 SET ファイル名 =?, " & "作成日付 =?, " & "サービス提供年月 =?, " & "法別 =?, " & "件数 = '1', " & "単位数_点数 =? " & "WHERE 整理番号 =" & Val(利用者登録.txt整理番号.Text)
                    ' The file name is 様式第四 followed by the name and the month text in
                    ' parentheses, with nothing between the name and the month.
                    cmd.Parameters.AddWithValue("ファイル名", "様式第四(" & 利用者登録.氏名.Text & 利用者登録.cbo実施年月.Text & ")")
                    ' 作成日付 is today's date as a short date string in the current culture's format.
                    cmd.Parameters.AddWithValue("作成日付", Date.Now.ToShortDateString)
                    ' Characters 5–6 of the month text equal the last two characters used for ds10
                    ' when the text is six characters long, so 'H27/04' gives '27/04' both times.
                    cmd.Parameters.AddWithValue("サービス提供年月", Mid(利用者登録.cbo実施年月.Text, 2, 2) & "/" & Mid(利用者登録.cbo実施年月.Text, 5, 2))
                    ' 法別 is the first two characters of the stored 公費負担者番号, so an empty number
                    ' gives an empty 法別.
                    cmd.Parameters.AddWithValue("法別", IIf(IsDBNull(ds1(0)("公費負担者番号").ToString), 0, Left(ds1(0)("公費負担者番号").ToString, 2)))
                    ' 単位数_点数 takes the 計画単位数 written in the 様式第四 phase.
                    cmd.Parameters.AddWithValue("単位数_点数", IIf(IsDBNull(ds1(0)("計画単位数").ToString), "", ds1(0)("計画単位数").ToString))
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    ' These are the amounts the 明細書 prints, as this save left them.
                    Dim num8 As Integer = Val(ds1(0)("保険請求額保険分").ToString)
                    Dim num1 As Integer
                    If IsDBNull(ds1(0)("保険請求額公費分").ToString) = False Then
                        num1 = Val(ds1(0)("保険請求額公費分").ToString)
                    Else
                        num1 = 0
                    End If
                    Dim num2 As Integer = Val(ds1(0)("利用者負担額保険分").ToString)
                    ' 費用合計 is the insurance claim plus the public claim plus the user share, e.g.
                    ' 36000 + 2000 + 4288 = 42288.
                    cmd.CommandText = "UPDATE 請求書 SET 保険請求額='" & num8 & "', " & "費用合計 ='" & Int(num8 + num1 + num2) & "' " & "WHERE 整理番号 =" & Val(利用者登録.txt整理番号.Text)
                    cmd.ExecuteNonQuery()
                    If IsDBNull(ds1(0)("公費負担者番号").ToString) = False Then

                        ' 公費請求額 takes the saved 保険請求額公費分. When that column is empty, num1 is 0,
                        ' because Val of an empty string is 0.
                        cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='" & num1 & "' " & "WHERE 整理番号 =" & Val(利用者登録.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                    Else

                        cmd.CommandText = "UPDATE 請求書 SET 公費請求額 ='0' " & "WHERE 整理番号 =" & Val(利用者登録.txt整理番号.Text)
                        cmd.ExecuteNonQuery()

                    End If

                    ' 利用者負担額 is the saved 利用者負担額保険分, the remainder computed at the end of the 様式第四
                    ' phase.
                    cmd.CommandText = "UPDATE 請求書 SET 利用者負担額 ='" & num2 & "' " & "WHERE 整理番号 =" & Val(利用者登録.txt整理番号.Text)
                    cmd.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                Finally

                    If cn1 IsNot Nothing Then
                        cn1.Dispose()

                    End If
                End Try
            End If
        End If
    End Sub
End Module
