' Builds and saves a short-stay benefit statement (service codes beginning "24") for the person
' and month chosen on 提供サービス_実績フォロー, then adds a matching billing row. It first loads all of its
' lookups into DataTables over one Jet connection: the existing statement, the person's common
' record, public-expense rows, care-record master and detail rows, unit sums, area unit prices,
' the provider row and existing billing rows. Only when no statement exists for the 整理番号 does it
' fill a new 様式第三 row from 利用者登録 fields and those tables, computing units, insurance and
' public-expense claims and user charges, and write it through the form's table adapter. The
' refilled statement table then supplies the amounts for a 請求書 row, which is written only when
' none exists yet for that service month.
Partial Module 様式第三の二保存
    ''' <summary>
    ''' Takes its inputs from controls on two forms. 提供サービス_実績フォロー supplies the name, 整理番号, month
    ''' and service code, and 利用者登録 supplies the registration and rate fields. Nothing is written
    ''' unless the service code begins with "24" and no statement exists yet.
    ''' </summary>
    Public Sub 保存()
        ' DataAdapter.Fill opens a closed connection for each query and closes it again, so every
        ' adapter below shares this one connection without an explicit Open.
        Dim Connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' VB Like treats "*" as any run of characters, so a code such as "241111" passes. Any
        ' other code makes the Sub end without reading or writing anything.
        If 提供サービス_実績フォロー.txtサービスコード.Text Like "24*" Then
            ' Val reads the leading number of the text, so "12a" becomes 12 and empty text becomes
            ' 0. The row count of this result decides whether a new statement is built at all.
            Dim 様式第三DataAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 様式第三 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Connection)
            Dim 様式第三DataTable As New System.Data.DataTable
            様式第三DataAdapter.Fill(様式第三DataTable)

            ' OleDb binds "?" placeholders by the order parameters are added, not by name. This
            ' lookup matches on 氏名 only, and later code reads just its first row, for 保険給付率.
            Dim 共通項目DataAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE ([共通項目].氏名=?)", Connection)
            共通項目DataAdapter.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim 共通項目DataTable As New System.Data.DataTable
            共通項目DataAdapter.Fill(共通項目DataTable)

            ' The three parameters below must stay in the same order as the three "?" marks: 氏名,
            ' 実施年月, 整理番号. Later code uses the row count as the switch for all public-expense
            ' amounts, and it reads the first row's burden number and user charge.
            Dim 公費給付DataAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 INNER JOIN 共通項目 ON 公費給付.整理番号 = 共通項目.整理番号 " _
            & " Where (共通項目.氏名) = ?" & " And (公費給付.実施年月)=?" & " AND Val(共通項目.整理番号)=? ORDER BY 共通項目.氏名;", Connection)
            公費給付DataAdapter.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            公費給付DataAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            公費給付DataAdapter.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim 公費給付DataTable As New System.Data.DataTable
            公費給付DataAdapter.Fill(公費給付DataTable)

            ' Because of ORDER BY, row 0 is the lowest "24" service code. Only that row is read
            ' later, and it fills the four detail slots and the totals of the statement.
            Dim ServAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 共通項目 INNER JOIN 介護記録マスタ ON 共通項目.整理番号 = 介護記録マスタ.整理番号 Where (((共通項目.氏名) = ?)" _
           & " And ((介護記録マスタ.サービスコード) Like '24%'))ORDER BY 介護記録マスタ.サービスコード;", Connection)
            ServAdapter.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim ServDataTable As New System.Data.DataTable
            ServAdapter.Fill(ServDataTable)

            ' Every detail row matched here feeds the unit loops below, each as 実績計 × 合成単位数.
            Dim SubData As New System.Data.OleDb.OleDbDataAdapter("SELECT 介護記録サブ.* FROM 共通項目 INNER JOIN 介護記録サブ ON 共通項目.整理番号 = 介護記録サブ.整理番号 Where (((共通項目.氏名) = ?)" _
                               & " And ((介護記録サブ.サービスコード) Like '24%'))ORDER BY 介護記録サブ.サービスコード;", Connection)
            SubData.SelectCommand.Parameters.AddWithValue("@氏名", 提供サービス_実績フォロー.氏名.Text)
            Dim SubDataTable As New System.Data.DataTable
            SubData.Fill(SubDataTable)

            ' The total units are summed in the query per service code; the limit step adds the
            ' groups up.
            Dim 単位数数計算data As New System.Data.OleDb.OleDbDataAdapter("SELECT Sum([実績計]*[合成単位数]) AS サービス単位数, 介護記録サブ.サービスコード, 介護記録サブ.整理番号 FROM(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING (((介護記録サブ.サービスコード) Like '24*') AND ((Val(介護記録サブ.整理番号))=?));", Connection)
            単位数数計算data.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            ' Each row holds one service code's units. The limit step adds all rows together
            ' rather than reading only the first one.
            Dim 単位数計算DataTable As New System.Data.DataTable
            単位数数計算data.Fill(単位数計算DataTable)

            ' Counts units outside the limit only for codes ending in 9000. Each row adds 実績計 ×
            ' 単位数 when 実績計 is present and 単位数 alone when it is null, so 3 × 100 plus a null-count
            ' row of 50 gives 350.
            Dim 限度単位数data As New System.Data.OleDb.OleDbDataAdapter("SELECT Sum(IIf(IsNull([実績計])=False, [実績計]*[単位数],[単位数])) AS 限度額管理対象外単位数, 介護記録サブ.整理番号, 介護記録サブ.サービスコード FROM(介護記録サブ) GROUP BY 介護記録サブ.サービスコード, 介護記録サブ.整理番号 HAVING (((Val(介護記録サブ.整理番号))=?) AND ((介護記録サブ.サービスコード) Like '*9000'));", Connection)
            限度単位数data.SelectCommand.Parameters.AddWithValue("@整理番号", 提供サービス_実績フォロー.txt整理番号.Text)
            Dim 限度単位数DataTable As New System.Data.DataTable
            限度単位数data.Fill(限度単位数DataTable)

            ' Only the first row of this result is read. It holds one unit-price column per grade,
            ' 1級地 through その他.
            Dim 地域区分DataAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT 地域区分.* From 地域区分 WHERE (((地域区分.サービス種類コード)=24));", Connection)
            Dim 地域区分DataTable As New System.Data.DataTable
            地域区分DataAdapter.Fill(地域区分DataTable)

            ' The provider row for this month and 整理番号 supplies 級地区分, which picks the price column
            ' from the first 地域区分 row.
            Dim 地域区分2DataAdapter As New System.Data.OleDb.OleDbDataAdapter("SELECT サービス提供事業者.* FROM サービス提供事業者 WHERE 実施年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Connection)
            地域区分2DataAdapter.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
            Dim 地域区分2DataTable As New System.Data.DataTable
            地域区分2DataAdapter.Fill(地域区分2DataTable)

            ' The key is built from characters 2–3 of the month text, then "/", then its last two
            ' characters, so a six-character text such as "H27/04" gives "27/04". The billing row
            ' written below builds its key with Mid(text, 5, 2) instead, which agrees with
            ' Right(text, 2) only for six-character text.
            Dim 請求書Adapter As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 請求書 WHERE サービス提供年月=? AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Connection)
            請求書Adapter.SelectCommand.Parameters.AddWithValue("@サービス提供年月", Mid(提供サービス_実績フォロー.cbo実施年月.Text, 2, 2) & "/" & Right(提供サービス_実績フォロー.cbo実施年月.Text, 2))
            Dim 請求書Table As New System.Data.DataTable
            請求書Adapter.Fill(請求書Table)

            ' When a statement already exists, nothing is recalculated and no billing row is
            ' written, because the billing step sits inside this branch.
            If 様式第三DataTable.Rows.Count = 0 Then
                ' These Integers are scratch values whose meaning changes from step to step.
                ' Assigning a fractional Double to them rounds to the nearest integer, with halves
                ' going to the even neighbour, so 2450.5 is stored as 2450.
                Dim TotalRiyou As Integer
                Dim totalKoufu1 As Integer
                Dim totalunit As Integer
                Dim totalKohi1 As Integer
                Dim totalHoken As Integer
                Dim HokenAll As Integer
                Dim HokenAnbun As Integer
                Dim riyouTan As Integer
                With 利用者登録
                    ' The new row stays detached from the table until Add様式第三Row. If an exception
                    ' occurs earlier, the row is dropped and nothing is written.
                    Dim R As 介護給付費請求業務_H27FYTrialDataSet.様式第三Row = .介護給付費請求業務_H27FYTrialDataSet.様式第三.New様式第三Row

                    ' Every ServDataTable(0), 共通項目DataTable(0), 単位数計算DataTable(0) and
                    ' 地域区分2DataTable(0) read below throws when its query returned no rows. The Catch then shows the message and returns, so no
                    ' statement and no billing row are stored.
                    Try
                        R.整理番号 = .txt整理番号.Text
                        ' Empty number boxes become 0 here and empty text boxes become "" in the
                        ' lines below. Any other text is assigned as typed.
                        R.公費1負担者番号 = IIf(.txt公費1負担者番号.Text = "", 0, .txt公費1負担者番号.Text)
                        R.公費1受給者番号 = IIf(.txt公費1受給者番号.Text = "", 0, .txt公費1受給者番号.Text)
                        R.公費2負担者番号 = IIf(.txt公費2負担者番号.Text = "", 0, .txt公費2負担者番号.Text)
                        R.公費2受給者番号 = IIf(.txt公費2受給者番号.Text = "", 0, .txt公費2受給者番号.Text)
                        R.公費3負担者番号 = IIf(.txt公費3負担者番号.Text = "", 0, .txt公費3負担者番号.Text)
                        R.公費3受給者番号 = IIf(.txt公費3受給者番号.Text = "", 0, .txt公費3受給者番号.Text)
                        R.被保険者番号 = IIf(.txt被保険者番号.Text = "", "", .txt被保険者番号.Text)
                        R.フリガナ = IIf(.よみ.Text = "", "", .よみ.Text)
                        R.氏名 = IIf(.氏名.Text = "", "", .氏名.Text)
                        R.生年月日 = IIf(.txt生年月日.Text = "", "", .txt生年月日.Text)
                        R.性別 = IIf(.cbo性別.Text = "", "", .cbo性別.Text)
                        R.要介護状態区分 = IIf(.cbo介護区分.Text = "", "", .cbo介護区分.Text)
                        R.認定有効期間開始 = IIf(.txt認定有効期間開始.Text = "", "", .txt認定有効期間開始.Text)
                        R.認定有効期間終了 = IIf(.txt認定有効期間終了.Text = "", "", .txt認定有効期間終了.Text)
                        R.実施年月 = IIf(.cbo実施年月.Text = "", "", .cbo実施年月.Text)
                        R.保険者番号 = IIf(.保険者番号.Text = "", 0, .保険者番号.Text)
                        R.請求事業者事業所番号 = IIf(.居宅サービス業者番号.Text = "", "", .居宅サービス業者番号.Text)
                        R.請求事業者事業所名称 = IIf(.居宅サービス業者事業所名.Text = "", "", .居宅サービス業者事業所名.Text)
                        R.請求事業者郵便番号 = IIf(.郵便番号.Text = "", "", .郵便番号.Text)
                        R.請求事業者連絡先 = IIf(.居宅サービス業者事業所連絡先.Text = "", "", .居宅サービス業者事業所連絡先.Text)
                        R.居宅サービス計画 = IIf(.opt居宅介護支援事業所作成.Checked = True, "", "居宅介護支援事業者作成").ToString
                        R.居宅サービス計画 = IIf(.opt自己作成.Checked = True, "", "被保険者自己作成").ToString
                        R.居宅サービス計画事業所番号 = IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text)
                        R.居宅サービス計画事業所名称 = IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text)
                        R.入所年月日 = IIf(.txt入所日.Text = "", "", .txt入所日.Text)
                        R.退所年月日 = IIf(.txt退所日.Text = "", "", .txt退所日.Text)

                        ' DBNull.ToString returns "", so a null 予定計 in the first master row is
                        ' stored as "".
                        R.短期入所実日数 = IIf(IsDBNull(ServDataTable(0)("予定計").ToString), "", ServDataTable(0)("予定計").ToString)
                        ' A stored rate of exactly 1 is recorded as 100. Any other value is a
                        ' percent and kept, so "90" stays 90. The comparison converts the text
                        ' to a number, so non-numeric text throws and falls into the Catch.
                        If 共通項目DataTable(0)("保険給付率").ToString = 1 Then
                            R.保険給付率 = 100
                        Else
                            R.保険給付率 = Val(IIf(IsDBNull(共通項目DataTable(0)("保険給付率").ToString), 0, 共通項目DataTable(0)("保険給付率").ToString))
                        End If

                        ' Public-expense rates are set only when 公費給付 has rows for this name,
                        ' month and number, and only for slots whose recipient number is filled. A
                        ' rate of 1 becomes 100, and other values are multiplied by 100, so 0.9
                        ' becomes 90. An empty rate box makes the "= 1" comparison throw, which
                        ' ends in the Catch.
                        If 公費給付DataTable.Rows.Count <> 0 Then
                            If 利用者登録.txt公費1受給者番号.Text <> "" Then
                                If 利用者登録.txt公費1給付率.Text = 1 Then
                                    R.公費1給付率 = 100
                                Else
                                    R.公費1給付率 = Val(IIf(IsDBNull(利用者登録.txt公費1給付率.Text), 0, 利用者登録.txt公費1給付率.Text)) * 100
                                End If
                            End If
                            If 利用者登録.txt公費2受給者番号.Text <> "" Then
                                If 利用者登録.txt公費2給付率.Text = 1 Then
                                    R.公費2給付率 = 100
                                Else
                                    R.公費2給付率 = Val(IIf(IsDBNull(利用者登録.txt公費2給付率.Text), 0, 利用者登録.txt公費2給付率.Text)) * 100
                                End If
                            End If
                            If 利用者登録.txt公費3受給者番号.Text <> "" Then
                                If 利用者登録.txt公費3給付率.Text = 1 Then
                                    R.公費3給付率 = 100
                                Else
                                    R.公費3給付率 = Val(IIf(IsDBNull(利用者登録.txt公費3給付率.Text), 0, 利用者登録.txt公費3給付率.Text)) * 100
                                End If
                            End If
                        End If

                        ' Sums 実績計 × 合成単位数 over every detail row, and Val turns empty values into
                        ' 0. For example, rows (7, 700) and (7, 400) give 4900 + 2800 = 7700.
                        For 単位数サービス = 1 To SubDataTable.Rows.Count
                            TotalRiyou = TotalRiyou + Val(IIf(IsDBNull(SubDataTable(単位数サービス - 1)("実績計").ToString), 0, SubDataTable(単位数サービス - 1)("実績計").ToString)) * Val(IIf(IsDBNull(SubDataTable(単位数サービス - 1)("合成単位数").ToString), 0, SubDataTable(単位数サービス - 1)("合成単位数").ToString))
                        Next
                        R.サービス単位数合計 = TotalRiyou

                        ' Public-target units are the same products scaled by the 公費日数の割合1
                        ' percentage, so 4900 × 50 / 100 = 2450. When that box is empty the loop
                        ' adds nothing and the total stays 0.
                        For 単位数サービス = 1 To SubDataTable.Rows.Count
                            If 利用者登録.txt公費日数の割合1.Text <> "" Then
                                totalKoufu1 += Val(IIf(IsDBNull(SubDataTable(単位数サービス - 1)("実績計").ToString), 0, SubDataTable(単位数サービス - 1)("実績計").ToString)) * Val(IIf(IsDBNull(SubDataTable(単位数サービス - 1)("合成単位数").ToString), 0, SubDataTable(単位数サービス - 1)("合成単位数").ToString)) *
                                    Val(IIf(利用者登録.txt公費日数の割合1.Text = "", 0, 利用者登録.txt公費日数の割合1.Text)) / 100 '公費日数の割合
                            End If
                        Next
                        R.公費対象単位数合計 = totalKoufu1
                        R.短期入所実日数 = IIf(IsDBNull(ServDataTable(0)("予定計").ToString), "", ServDataTable(0)("予定計").ToString)
                        ' Every statement built here is recorded as a single sheet, page 1 of 1.
                        R.枚中 = 1
                        R.枚目 = 1

                        totalunit = 0
                        ' Computes the same product sum as サービス単位数合計, but the text values are
                        ' converted implicitly here instead of through Val.
                        For 月間サービス単位 = 1 To SubDataTable.Rows.Count
                            totalunit = totalunit + (IIf(IsDBNull(SubDataTable(月間サービス単位 - 1)("実績計").ToString), 0, SubDataTable(月間サービス単位 - 1)("実績計").ToString) * IIf(IsDBNull(SubDataTable(月間サービス単位 - 1)("合成単位数").ToString), 0, SubDataTable(月間サービス単位 - 1)("合成単位数").ToString))
                        Next
                        R.計画単位数 = totalunit

                        ' Limit-managed units are the total units for the "24" codes minus the
                        ' units of items outside the limit. For example, 8000 − 300 = 7700. With no
                        ' item outside the limit (no row, or a Sum of nulls) that is 0.
                        Dim 限度額管理対象外 As String = If(限度単位数DataTable.Rows.Count = 0, "", 限度単位数DataTable(0)("限度額管理対象外単位数").ToString)
                        ' Adds the per-code unit rows. Val returns 0 for an empty サービス単位数, so a
                        ' code with no units adds nothing.
                        R.限度額管理対象単位数 = 単位数計算DataTable.AsEnumerable().Sum(Function(g) Val(g("サービス単位数").ToString)) - Val(限度額管理対象外)

                        If Not IsDBNull(限度額管理対象外) Then
                            R.限度額管理対象外単位数 = Val(限度額管理対象外)
                        End If

                        ' Here totalHoken holds the planned units and totalKohi1 holds the
                        ' limit-managed units, despite their names.
                        totalHoken = Val(R.計画単位数)
                        totalKohi1 = Val(R.限度額管理対象単位数)
                        If Not IsDBNull(R.限度額管理対象外単位数) Then
                            HokenAnbun = Val(R.限度額管理対象外単位数)
                        Else
                            HokenAnbun = 0
                        End If

                        ' Insurance-benefit units are the smaller of planned and limit-managed
                        ' units. For example, planned 8000 and limit-managed 7700 give 7700.
                        If totalHoken <= totalKohi1 Then
                            R.給付単位数保険分 = totalHoken
                        End If
                        If totalHoken > totalKohi1 Then
                            R.給付単位数保険分 = totalKohi1
                        End If


                        ' The provider's 級地区分 picks one price column from the first 地域区分 row, and
                        ' a grade matching none of these eight leaves 単位数単価 unset. "##.#0" always
                        ' shows two decimals, so 10.9 becomes "10.90". A missing provider row
                        ' throws, which ends in the Catch.
                        If 地域区分2DataTable(0)("級地区分").ToString = "1級地" Then
                            R.単位数単価 = Format(地域区分DataTable(0)("1級地"), "##.#0").ToString
                        End If
                        If 地域区分2DataTable(0)("級地区分").ToString = "2級地" Then
                            R.単位数単価 = Format(地域区分DataTable(0)("2級地"), "##.#0").ToString
                        End If
                        If 地域区分2DataTable(0)("級地区分").ToString = "3級地" Then
                            R.単位数単価 = Format(地域区分DataTable(0)("3級地"), "##.#0").ToString
                        End If
                        If 地域区分2DataTable(0)("級地区分").ToString = "4級地" Then
                            R.単位数単価 = Format(地域区分DataTable(0)("4級地"), "##.#0").ToString
                        End If
                        If 地域区分2DataTable(0)("級地区分").ToString = "5級地" Then
                            R.単位数単価 = Format(地域区分DataTable(0)("5級地"), "##.#0").ToString
                        End If
                        If 地域区分2DataTable(0)("級地区分").ToString = "6級地" Then
                            R.単位数単価 = Format(地域区分DataTable(0)("6級地"), "##.#0").ToString
                        End If
                        If 地域区分2DataTable(0)("級地区分").ToString = "7級地" Then
                            R.単位数単価 = Format(地域区分DataTable(0)("7級地"), "##.#0").ToString
                        End If
                        If 地域区分2DataTable(0)("級地区分").ToString = "その他" Then
                            R.単位数単価 = Format(地域区分DataTable(0)("その他"), "##.#0").ToString
                        End If

                        ' The scratch values are reused here: totalHoken holds the insurance
                        ' units, totalKohi1 the unit price (Val("10.90") = 10.9) and totalKoufu1
                        ' the benefit rate.
                        totalHoken = Val(R.給付単位数保険分)
                        totalKohi1 = Val(R.単位数単価)
                        totalKoufu1 = R.保険給付率

                        ' The claim truncates the cost before applying the rate and again after
                        ' it. For example, 7701 units × 10.90 = 83940.9: Int(83940 × 90 / 100) =
                        ' 75546.
                        HokenAll = Int(Int(totalHoken * IIf(IsDBNull(Val(R.単位数単価)), 0, Val(R.単位数単価))) * IIf(IsDBNull(R.保険給付率), 0, Val(R.保険給付率)) / 100)
                        R.保険請求額保険分 = HokenAll

                        ' When the first public row's burden number begins with "12", the public
                        ' user charge is taken from its 短期入所生活介護本人負担額.
                        If 公費給付DataTable.Rows.Count <> 0 Then
                            If 公費給付DataTable(0)("認定証公費負担者番号").ToString Like "12*" Then
                                R.利用者負担額公費分 = Val(公費給付DataTable(0)("短期入所生活介護本人負担額").ToString())
                            End If
                        End If

                        ' Public-benefit units are the sum over the detail rows of 実績計 × the
                        ' 公費日数の割合1 value × 合成単位数. An empty ratio box makes every term 0.
                        If 公費給付DataTable.Rows.Count <> 0 Then
                            totalunit = 0
                            For 月間サービス単位 = 1 To SubDataTable.Rows.Count
                                totalunit = totalunit + (IIf(IsDBNull(SubDataTable(月間サービス単位 - 1)("実績計").ToString), 0, Val(SubDataTable(月間サービス単位 - 1)("実績計").ToString)) * IIf(利用者登録.txt公費日数の割合1.Text = "", 0, Val(利用者登録.txt公費日数の割合1.Text)) * IIf(IsDBNull(SubDataTable(月間サービス単位 - 1)("合成単位数").ToString), 0, Val(SubDataTable(月間サービス単位 - 1)("合成単位数").ToString)))
                            Next
                            R.給付単位数公費分 = totalunit

                            totalHoken = Val(R.給付単位数公費分)
                            totalKohi1 = Val(R.単位数単価)
                            HokenAll = Int(totalHoken * Val(R.単位数単価))

                            totalKohi1 = Val(R.公費1給付率)
                            totalKoufu1 = Int(HokenAll * totalKohi1)

                            R.利用者負担額公費分 = Val(公費給付DataTable(0)("短期入所生活介護本人負担額").ToString())
                            riyouTan = Val(R.利用者負担額公費分)

                            HokenAnbun = Int(Int(totalHoken * Val(R.単位数単価)) * ((Val(R.公費1給付率) - Val(R.保険給付率)) / 100)) - Val(R.利用者負担額公費分)
                            ' The public claim is the cost truncated, times the gap between the
                            ' public and insurance rates, truncated again, minus the public user
                            ' charge. For example, Int(1000 × 10.9) = 10900, rates 100 and 90
                            ' leave 10%, giving 1090, and minus 500 gives 590.
                            R.保険請求額公費分 = Int(Int(totalHoken * Val(R.単位数単価)) * ((Val(R.公費1給付率) - Val(R.保険給付率)) / 100)) - Val(R.利用者負担額公費分)
                        End If

                        totalHoken = Val(R.給付単位数保険分)
                        totalKohi1 = Val(R.単位数単価)
                        ' Recomputes the insurance claim in the same way as 保険請求額保険分, for the
                        ' user-charge subtraction below.
                        HokenAll = Int(Int(totalHoken * Val(R.単位数単価)) * Val(R.保険給付率) / 100)

                        ' Reading a null column through a typed property throws, so the untyped
                        ' indexer R("…") is used to test it. With no public rows these columns
                        ' stay null and count as 0.
                        If Not IsDBNull(R("保険請求額公費分")) Then
                            HokenAnbun = Val(R.保険請求額公費分)
                        Else
                            HokenAnbun = 0
                        End If

                        If Not IsDBNull(R("利用者負担額公費分")) Then
                            totalKoufu1 = Val(R.利用者負担額公費分)
                        Else
                            totalKoufu1 = 0
                        End If

                        ' The insurance user charge is the truncated cost minus the insurance
                        ' claim, the public claim and the public user charge. For example,
                        ' Int(7700 × 10.9) = 83930, minus Int(83930 × 90 / 100) = 75537, with no
                        ' public part, gives 8393.
                        HokenAnbun = Int(totalHoken * Val(R.単位数単価)) - HokenAll - HokenAnbun - totalKoufu1
                        R.利用者負担額保険分 = HokenAnbun

                        ' The reduction rate is 0 when the "no reduction" option is checked.
                        ' Otherwise it is taken as typed in txt軽減率.
                        If 利用者登録.opt社旗福祉法人等による軽減無.Checked = True Then
                            R.軽減率 = 0
                        Else
                            R.軽減率 = 利用者登録.txt軽減率.Text
                        End If
                        R.受領すべき利用者負担の総額21 = Val(R.利用者負担額保険分)
                        ' The rate multiplies the charge directly, so it acts as a fraction. For
                        ' example, Int(8393 × 0.25) = 2098, leaving 6295 after reduction.
                        R.軽減額21 = Int(Val(R.受領すべき利用者負担の総額21) * Val(R.軽減率))
                        R.軽減後利用者負担額21 = Val(R.受領すべき利用者負担の総額21) - Val(R.軽減額21)
                        R.備考21 = 利用者登録.txt確認番号.Text

                        ' Detail slots 1–4 and the totals are copied from the first master row,
                        ' which is the lowest "24" code. A null column becomes "" for text fields
                        ' and 0 for number fields, through ToString and Val.
                        R.サービス内容1 = IIf(IsDBNull(ServDataTable(0)("サービス内容1").ToString), "", ServDataTable(0)("サービス内容1").ToString)
                        R.サービス内容2 = IIf(IsDBNull(ServDataTable(0)("サービス内容2").ToString), "", ServDataTable(0)("サービス内容2").ToString)
                        R.サービス内容3 = IIf(IsDBNull(ServDataTable(0)("サービス内容3").ToString), "", ServDataTable(0)("サービス内容3").ToString)
                        R.サービス内容4 = IIf(IsDBNull(ServDataTable(0)("サービス内容4").ToString), "", ServDataTable(0)("サービス内容4").ToString)

                        R.サービスコード1 = IIf(IsDBNull(ServDataTable(0)("サービスコード1").ToString), "", ServDataTable(0)("サービスコード1").ToString)
                        R.サービスコード2 = IIf(IsDBNull(ServDataTable(0)("サービスコード2").ToString), "", ServDataTable(0)("サービスコード2").ToString)
                        R.サービスコード3 = IIf(IsDBNull(ServDataTable(0)("サービスコード3").ToString), "", ServDataTable(0)("サービスコード3").ToString)
                        R.サービスコード4 = IIf(IsDBNull(ServDataTable(0)("サービスコード4").ToString), "", ServDataTable(0)("サービスコード4").ToString)
                        R.費用単価1 = IIf(IsDBNull(ServDataTable(0)("費用単価1").ToString), 0, Val(ServDataTable(0)("費用単価1").ToString))
                        R.費用単価2 = IIf(IsDBNull(ServDataTable(0)("費用単価2").ToString), 0, Val(ServDataTable(0)("費用単価2").ToString))
                        R.費用単価3 = IIf(IsDBNull(ServDataTable(0)("費用単価3").ToString), 0, Val(ServDataTable(0)("費用単価3").ToString))
                        R.費用単価4 = IIf(IsDBNull(ServDataTable(0)("費用単価4").ToString), 0, Val(ServDataTable(0)("費用単価4").ToString))

                        R.負担限度額1 = IIf(IsDBNull(ServDataTable(0)("負担限度額1").ToString), 0, Val(ServDataTable(0)("負担限度額1").ToString))
                        R.負担限度額2 = IIf(IsDBNull(ServDataTable(0)("負担限度額2").ToString), 0, Val(ServDataTable(0)("負担限度額2").ToString))
                        R.負担限度額3 = IIf(IsDBNull(ServDataTable(0)("負担限度額3").ToString), 0, Val(ServDataTable(0)("負担限度額3").ToString))
                        R.負担限度額4 = IIf(IsDBNull(ServDataTable(0)("負担限度額4").ToString), 0, Val(ServDataTable(0)("負担限度額4").ToString))

                        R.日数1 = IIf(IsDBNull(ServDataTable(0)("日数1").ToString), 0, Val(ServDataTable(0)("日数1").ToString))
                        R.日数2 = IIf(IsDBNull(ServDataTable(0)("日数2").ToString), 0, Val(ServDataTable(0)("日数2").ToString))
                        R.日数3 = IIf(IsDBNull(ServDataTable(0)("日数3").ToString), 0, Val(ServDataTable(0)("日数3").ToString))
                        R.日数4 = IIf(IsDBNull(ServDataTable(0)("日数3").ToString), 0, Val(ServDataTable(0)("日数4").ToString))
                        R.費用額1 = IIf(IsDBNull(ServDataTable(0)("費用額1").ToString), 0, Val(ServDataTable(0)("費用額1").ToString))
                        R.費用額2 = IIf(IsDBNull(ServDataTable(0)("費用額2").ToString), 0, Val(ServDataTable(0)("費用額2").ToString))
                        R.費用額3 = IIf(IsDBNull(ServDataTable(0)("費用額3").ToString), 0, Val(ServDataTable(0)("費用額3").ToString))
                        R.費用額4 = IIf(IsDBNull(ServDataTable(0)("費用額4").ToString), 0, Val(ServDataTable(0)("費用額4").ToString))
                        R.保険分1 = IIf(IsDBNull(ServDataTable(0)("保険分1").ToString), 0, Val(ServDataTable(0)("保険分1").ToString))
                        R.保険分2 = IIf(IsDBNull(ServDataTable(0)("保険分2").ToString), 0, Val(ServDataTable(0)("保険分2").ToString))
                        R.保険分3 = IIf(IsDBNull(ServDataTable(0)("保険分3").ToString), 0, Val(ServDataTable(0)("保険分3").ToString))
                        R.保険分4 = IIf(IsDBNull(ServDataTable(0)("保険分4").ToString), 0, Val(ServDataTable(0)("保険分4").ToString))

                        ' Public days and amounts are filled only for slots whose recipient number
                        ' is entered.
                        If 利用者登録.txt公費1受給者番号.Text <> "" Then
                            R.公費日数11 = IIf(IsDBNull(ServDataTable(0)("公費日数1").ToString), 0, Val(ServDataTable(0)("公費日数1").ToString))
                            R.公費日数12 = IIf(IsDBNull(ServDataTable(0)("公費日数2").ToString), 0, Val(ServDataTable(0)("公費日数2").ToString))
                            R.公費日数13 = IIf(IsDBNull(ServDataTable(0)("公費日数3").ToString), 0, Val(ServDataTable(0)("公費日数3").ToString))
                            R.公費日数14 = IIf(IsDBNull(ServDataTable(0)("公費日数4").ToString), 0, Val(ServDataTable(0)("公費日数4").ToString))
                            R.公費分11 = IIf(IsDBNull(ServDataTable(0)("公費分1").ToString), 0, Val(ServDataTable(0)("公費分1").ToString))
                            R.公費分12 = IIf(IsDBNull(ServDataTable(0)("公費分2").ToString), 0, Val(ServDataTable(0)("公費分2").ToString))
                            R.公費分13 = IIf(IsDBNull(ServDataTable(0)("公費分3").ToString), 0, Val(ServDataTable(0)("公費分3").ToString))
                            R.公費分14 = IIf(IsDBNull(ServDataTable(0)("公費分4").ToString), 0, Val(ServDataTable(0)("公費分4").ToString))
                        End If
                        If 利用者登録.txt公費2受給者番号.Text <> "" Then
                            ' Public slots 2 and 3 take the same 公費分1–4 columns as slot 1, so each
                            ' filled slot receives identical amounts.
                            R.公費分21 = IIf(IsDBNull(ServDataTable(0)("公費分1").ToString), 0, Val(ServDataTable(0)("公費分1").ToString))
                            R.公費分22 = IIf(IsDBNull(ServDataTable(0)("公費分2").ToString), 0, Val(ServDataTable(0)("公費分2").ToString))
                            R.公費分23 = IIf(IsDBNull(ServDataTable(0)("公費分3").ToString), 0, Val(ServDataTable(0)("公費分3").ToString))
                            R.公費分24 = IIf(IsDBNull(ServDataTable(0)("公費分4").ToString), 0, Val(ServDataTable(0)("公費分4").ToString))

                        End If

                        If 利用者登録.txt公費3受給者番号.Text <> "" Then
                            R.公費分31 = IIf(IsDBNull(ServDataTable(0)("公費分1").ToString), 0, Val(ServDataTable(0)("公費分1").ToString))
                            R.公費分32 = IIf(IsDBNull(ServDataTable(0)("公費分2").ToString), 0, Val(ServDataTable(0)("公費分2").ToString))
                            R.公費分33 = IIf(IsDBNull(ServDataTable(0)("公費分3").ToString), 0, Val(ServDataTable(0)("公費分3").ToString))
                            R.公費分34 = IIf(IsDBNull(ServDataTable(0)("公費分4").ToString), 0, Val(ServDataTable(0)("公費分4").ToString))
                        End If
                        R.利用者負担額1 = IIf(IsDBNull(ServDataTable(0)("利用者負担額1").ToString), 0, Val(ServDataTable(0)("利用者負担額1").ToString))
                        R.利用者負担額2 = IIf(IsDBNull(ServDataTable(0)("利用者負担額2").ToString), 0, Val(ServDataTable(0)("利用者負担額2").ToString))
                        R.利用者負担額3 = IIf(IsDBNull(ServDataTable(0)("利用者負担額3").ToString), 0, Val(ServDataTable(0)("利用者負担額3").ToString))
                        R.利用者負担額4 = IIf(IsDBNull(ServDataTable(0)("利用者負担額4").ToString), 0, Val(ServDataTable(0)("利用者負担額4").ToString))
                        R.費用額合計 = IIf(IsDBNull(ServDataTable(0)("費用額合計").ToString), 0, Val(ServDataTable(0)("費用額合計").ToString))
                        R.公費分合計 = IIf(IsDBNull(ServDataTable(0)("公費分合計").ToString), 0, Val(ServDataTable(0)("公費分合計").ToString))
                        R.利用者負担額合計 = IIf(IsDBNull(ServDataTable(0)("利用者負担額合計").ToString), 0, Val(ServDataTable(0)("利用者負担額合計").ToString))
                        R.保険分請求額 = IIf(IsDBNull(ServDataTable(0)("保険分請求額").ToString), 0, Val(ServDataTable(0)("保険分請求額").ToString))
                        ' The single 公費分請求額 column is copied into every public slot whose
                        ' recipient number is filled, and the monthly charge below follows the
                        ' same rule.
                        If 利用者登録.txt公費1受給者番号.Text <> "" Then
                            R.公費1分請求額 = IIf(IsDBNull(ServDataTable(0)("公費分請求額").ToString), 0, Val(ServDataTable(0)("公費分請求額").ToString))
                        End If
                        If 利用者登録.txt公費2受給者番号.Text <> "" Then
                            R.公費2分請求額 = IIf(IsDBNull(ServDataTable(0)("公費分請求額").ToString), 0, Val(ServDataTable(0)("公費分請求額").ToString))
                        End If
                        If 利用者登録.txt公費3受給者番号.Text <> "" Then
                            R.公費3分請求額 = IIf(IsDBNull(ServDataTable(0)("公費分請求額").ToString), 0, Val(ServDataTable(0)("公費分請求額").ToString))
                        End If

                        If 利用者登録.txt公費1受給者番号.Text <> "" Then
                            R.公費1分本人負担月額 = IIf(IsDBNull(ServDataTable(0)("公費分本人負担月額").ToString), 0, Val(ServDataTable(0)("公費分本人負担月額").ToString))
                        End If
                        If 利用者登録.txt公費2受給者番号.Text <> "" Then
                            R.公費2分本人負担月額 = IIf(IsDBNull(ServDataTable(0)("公費分本人負担月額").ToString), 0, Val(ServDataTable(0)("公費分本人負担月額").ToString))
                        End If
                        If 利用者登録.txt公費3受給者番号.Text <> "" Then
                            R.公費3分本人負担月額 = IIf(IsDBNull(ServDataTable(0)("公費分本人負担月額").ToString), 0, Val(ServDataTable(0)("公費分本人負担月額").ToString))
                        End If

                        ' The row must be added to the table before Update, because Update writes
                        ' only the rows that were added. The Fill that follows must come after
                        ' Update, since the billing step reads row 0 of 様式第三DataTable, and that
                        ' read throws while the table is still empty.
                        .介護給付費請求業務_H27FYTrialDataSet.様式第三.Add様式第三Row(R)

                        提供サービス_実績フォロー.様式第三TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.様式第三)
                        様式第三DataAdapter.Fill(様式第三DataTable)
                    Catch ex As Exception
                        ' Shows the error under the form's caption and returns, so the billing
                        ' step is skipped as well.
                        MsgBox(ex.Message, , .Text)
                        Return
                    End Try
                End With

                ' A billing row is written only when none exists for this 整理番号 and service month.
                If 請求書Table.Rows.Count = 0 Then
                    With 提供サービス_実績フォロー
                        Using 請求書Connection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                            Dim W請求書R As 介護給付費請求業務_H27FYTrialDataSet.請求書Row = .介護給付費請求業務_H27FYTrialDataSet.請求書.New請求書Row
                            Try
                                W請求書R.整理番号 = .txt整理番号.Text
                                ' The file name is "様式第三(" followed by the person's name and the
                                ' month text, then ")".
                                W請求書R.ファイル名 = "様式第三(" & 提供サービス_実績フォロー.氏名.Text & 提供サービス_実績フォロー.cbo実施年月.Text & ")"
                                ' ToShortDateString uses the current culture's short date pattern.
                                W請求書R.作成日付 = Date.Now.ToShortDateString()
                                W請求書R.サービス提供年月 = Mid(.cbo実施年月.Text, 2, 2) & "/" & Mid(.cbo実施年月.Text, 5, 2)
                                ' 法別 is the first two characters of the statement's 公費1負担者番号, so
                                ' "12345678" gives "12" and a stored 0 gives "0".
                                W請求書R.法別 = IIf(IsDBNull(様式第三DataTable(0)("公費1負担者番号").ToString), 0, Left(様式第三DataTable(0)("公費1負担者番号").ToString, 2))
                                W請求書R.件数 = 1
                                ' The billed units are the statement's planned units, 計画単位数.
                                W請求書R._単位数_点数 = Val(IIf(IsDBNull(様式第三DataTable(0)("計画単位数").ToString), "", 様式第三DataTable(0)("計画単位数").ToString))

                                ' A null column gives "" through ToString, and Val turns that into
                                ' 0.
                                totalHoken = Val(様式第三DataTable(0)("保険請求額保険分").ToString)
                                If Not IsDBNull(様式第三DataTable(0)("保険請求額公費分").ToString) Then
                                    totalKohi1 = Val(様式第三DataTable(0)("保険請求額公費分").ToString)
                                Else
                                    totalKohi1 = 0
                                End If
                                totalKoufu1 = Val(様式第三DataTable(0)("利用者負担額保険分").ToString)
                                ' The total cost is the insurance claim plus the public claim plus
                                ' the user charge, so 75537 + 0 + 8393 = 83930, which matches the
                                ' truncated cost computed above.
                                W請求書R.費用合計 = Int((totalHoken + totalKohi1 + totalKoufu1))
                                W請求書R.保険請求額 = totalHoken
                                If Not IsDBNull(様式第三DataTable(0)("公費1負担者番号").ToString) Then
                                    W請求書R.公費請求額 = totalKohi1
                                Else
                                    W請求書R.公費請求額 = 0
                                End If
                                W請求書R.利用者負担額 = totalKoufu1
                                .介護給付費請求業務_H27FYTrialDataSet.請求書.Add請求書Row(W請求書R)
                                ' A failure here only shows a message. The statement saved above
                                ' stays in the database without a billing row.
                                .請求書TableAdapter.Update(.介護給付費請求業務_H27FYTrialDataSet.請求書)
                            Catch ex As Exception
                                MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                            End Try
                        End Using
                    End With
                End If
            End If
        End If
    End Sub
End Module
