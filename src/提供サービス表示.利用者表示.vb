' Loads one care recipient, looked up by the name in 利用者登録.氏名, from the database into the 利用者登録
' form, and updates matching controls on 提供サービス_実績フォロー and, when it is visible, 帳票抽出. The 共通項目 row
' comes first and gates every other read. The 公費給付, サービス提供事業者 and 介護記録マスタ lookups are keyed by the
' 整理番号 that this row writes into the form. After the reads, the form is normalized whether or not
' a row was found: the benefit kind is chosen from the care type, funding slots holding "0" are
' cleared, and the insurance rate is defaulted. Then 年齢表示 runs and the treatment options are set.
' The connection is never opened explicitly; each Fill opens and closes it itself.
Imports System.Data.OleDb
Partial Module 提供サービス表示

    ''' <summary>
    ''' Expects 利用者登録.氏名 to hold the name before the call. Because the lookup is by name, when
    ''' several rows share a name only the first row returned is shown.
    ''' </summary>
    Sub 利用者表示()
        Dim con = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        Dim da, da1, da2, da3 As OleDbDataAdapter
        Dim dt, dt1, dt2, dt3, dt4 As DataTable

        '・ ・「利用者一覧」をクリックした時の行の氏名を元に検索し、利用者登録欄へ反映する。

        da = New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 氏名=?",
                                      con)
        ' OLE DB binds "?" placeholders by position, so the parameter name given here is not used
        ' in the match; the name text is passed as a value, not spliced into the SQL.
        da.SelectCommand.Parameters.AddWithValue("@氏名", 利用者登録.氏名.Text)
        dt = New DataTable
        da.Fill(dt)

        ' When no row matches, every database read below is skipped, but the normalization after
        ' this block still runs on whatever the form already holds.
        If dt.Rows.Count > 0 Then

            With 利用者登録

                ' This box is written first because the later queries read it back through Val, so
                ' a stored 12 becomes the numeric key 12 in their SQL.
                .txt整理番号.Text = dt.Rows(0).Item("整理番号")
                .よみ.Text = dt.Rows(0).Item("よみ").ToString
                .氏名.Text = dt.Rows(0).Item("氏名").ToString
                .txt被保険者番号.Text = dt.Rows(0).Item("被保険者番号").ToString
                .保険者番号.Text = dt.Rows(0).Item("保険者番号").ToString
                .保険者名.Text = dt.Rows(0).Item("保険者名").ToString
                .txt生年月日.Text = dt.Rows(0).Item("生年月日").ToString

                ' Any value other than "男", including an empty one, selects 女.
                If dt.Rows(0).Item("性別") = "男" Then
                    .cbo性別.Text = "男"
                Else
                    .cbo性別.Text = "女"
                End If

                .cbo介護区分.Text = dt.Rows(0).Item("介護区分").ToString
                .cbo変更後介護区分.Text = dt.Rows(0).Item("変更後介護区分").ToString
                .txt介護区分変更日.Text = dt.Rows(0).Item("介護区分変更日").ToString
                .txt認定有効期間開始.Text = dt.Rows(0).Item("認定有効期間開始").ToString
                .txt認定有効期間終了.Text = dt.Rows(0).Item("認定有効期間終了").ToString
                .txt保険給付率.Text = dt.Rows(0).Item("保険給付率").ToString
                .txt前月までの短期入所利用日数.Text = dt.Rows(0).Item("前月までの短期入所利用日数").ToString
                .cbo認定1.Text = dt.Rows(0).Item("認定").ToString
                .cbo認定2.Text = dt.Rows(0).Item("変更後認定").ToString
                .cbo利用者負担段階.Text = dt.Rows(0).Item("利用者負担段階").ToString
                .txt受給開始日.Text = dt.Rows(0).Item("受給開始日").ToString
                .txt受給中止日.Text = dt.Rows(0).Item("受給中止日").ToString

                ' These flags only ever set an option to checked; a False value leaves the option
                ' as it was and does not clear it.
                If dt.Rows(0).Item("非該当") = True Then
                    .opt非該当.Checked = True
                End If

                If dt.Rows(0).Item("介護保険施設") = True Then
                    .opt介護施設1.Checked = True
                End If

                If dt.Rows(0).Item("医療機関入院") = True Then
                    .opt医療機関入院1.Checked = True
                End If

                If dt.Rows(0).Item("死亡") = True Then
                    .opt死亡1.Checked = True
                End If

                If dt.Rows(0).Item("その他") = True Then
                    .optその他1.Checked = True
                End If

                If dt.Rows(0).Item("介護老人福祉施設入所") = True Then
                    .opt介護福祉施設入所1.Checked = True
                End If

                If dt.Rows(0).Item("介護老人保健施設入所") = True Then
                    .opt介護保険施設入所1.Checked = True
                End If

                If dt.Rows(0).Item("介護療養型医療施設入院") = True Then
                    .opt介護療養型医療施設入院1.Checked = True
                End If
            End With

            '----------------------公費情報---------------------------------------------

            da = New OleDbDataAdapter("SELECT * FROM 公費給付 WHERE 整理番号=" &
                                      Val(利用者登録.txt整理番号.Text), con)
            ' Val makes the concatenated key numeric; text with no leading digits becomes 0.
            dt4 = New DataTable
            da.Fill(dt4)

                ' The branch depends on the 公費給付 row and the recipient's 公費負担者番号1 in 共通項目. No row
                ' or an empty number takes the "none" branch, which clears and disables all three funding slots.
                If dt4.Rows.Count > 0 AndAlso dt.Rows(0).Item("公費負担者番号1").ToString <> "" Then
                    With 利用者登録

                        .opt公費給付有.Checked = True

                        ' The funder numbers, recipient numbers and day ratios come from the 共通項目
                        ' row (dt). Only the rates are taken from the 公費給付 row (dt4).
                        .txt公費1負担者番号.Text = dt.Rows(0).Item("公費負担者番号1").ToString
                        .txt公費2負担者番号.Text = dt.Rows(0).Item("公費負担者番号2").ToString
                        .txt公費3負担者番号.Text = dt.Rows(0).Item("公費負担者番号3").ToString

                        .txt公費1受給者番号.Text = dt.Rows(0).Item("公費受給者番号1").ToString
                        .txt公費2受給者番号.Text = dt.Rows(0).Item("公費受給者番号2").ToString
                        .txt公費3受給者番号.Text = dt.Rows(0).Item("公費受給者番号3").ToString

                        .txt公費日数の割合1.Text = dt.Rows(0).Item("公費日数の割合1").ToString
                        .txt公費日数の割合2.Text = dt.Rows(0).Item("公費日数の割合2").ToString
                        .txt公費日数の割合3.Text = dt.Rows(0).Item("公費日数の割合3").ToString

                        ' The stored percentage is shown as the fraction the box takes (saving
                        ' multiplies it by 100): 100 becomes 1 and 95 becomes 0.95. The same rule
                        ' applies to slots 2 and 3.
                        .txt公費1給付率.Text = IIf(IsDBNull(dt4.Rows(0).Item("公費給付率1").ToString), "", IIf(dt4.Rows(0).Item("公費給付率1").ToString = "", "", Val(dt4.Rows(0).Item("公費給付率1").ToString) / 100))
                        .txt公費2給付率.Text = IIf(IsDBNull(dt4.Rows(0).Item("公費給付率2").ToString), "", IIf(dt4.Rows(0).Item("公費給付率2").ToString = "", "", Val(dt4.Rows(0).Item("公費給付率2").ToString) / 100))
                        .txt公費3給付率.Text = IIf(IsDBNull(dt4.Rows(0).Item("公費給付率3").ToString), "", IIf(dt4.Rows(0).Item("公費給付率3").ToString = "", "", Val(dt4.Rows(0).Item("公費給付率3").ToString) / 100))

                        ' All three slots are enabled even when slots 2 and 3 are blank; the "0"
                        ' rules near the end clear unused slots but leave them enabled.
                        .txt公費1負担者番号.Enabled = True
                        .txt公費1受給者番号.Enabled = True
                        .txt公費1給付率.Enabled = True
                        .txt公費日数の割合1.Enabled = True

                        .txt公費2負担者番号.Enabled = True
                        .txt公費2受給者番号.Enabled = True
                        .txt公費2給付率.Enabled = True
                        .txt公費日数の割合2.Enabled = True

                        .txt公費3負担者番号.Enabled = True
                        .txt公費3受給者番号.Enabled = True
                        .txt公費3給付率.Enabled = True
                        .txt公費日数の割合3.Enabled = True

                        提供サービス_実績フォロー.TextBox5.Enabled = True  'TextBox5は公費対象サービスです
                        提供サービス_実績フォロー.txt公費給付1.Enabled = True
                        提供サービス_実績フォロー.txt公費給付2.Enabled = True
                        提供サービス_実績フォロー.lbl本人負担額.Visible = True
                        提供サービス_実績フォロー.txt本人負担額.Visible = True
                        提供サービス_実績フォロー.lbl円.Visible = True

                    End With

                Else

                    With 利用者登録

                        ' With no funding, every slot is emptied and disabled, and the
                        ' funding-related controls on 提供サービス_実績フォロー are disabled or hidden to
                        ' match.
                        .opt公費給付無.Checked = True

                        .txt公費1負担者番号.Text = ""
                        .txt公費2負担者番号.Text = ""
                        .txt公費3負担者番号.Text = ""

                        .txt公費1受給者番号.Text = ""
                        .txt公費2受給者番号.Text = ""
                        .txt公費3受給者番号.Text = ""

                        .txt公費日数の割合1.Text = ""
                        .txt公費日数の割合2.Text = ""
                        .txt公費日数の割合3.Text = ""

                        .txt公費1給付率.Text = ""
                        .txt公費2給付率.Text = ""
                        .txt公費3給付率.Text = ""

                        .txt公費1負担者番号.Enabled = False
                        .txt公費1受給者番号.Enabled = False
                        .txt公費1給付率.Enabled = False
                        .txt公費日数の割合1.Enabled = False

                        .txt公費2負担者番号.Enabled = False
                        .txt公費2受給者番号.Enabled = False
                        .txt公費2給付率.Enabled = False
                        .txt公費日数の割合2.Enabled = False

                        .txt公費3負担者番号.Enabled = False
                        .txt公費3受給者番号.Enabled = False
                        .txt公費3給付率.Enabled = False
                        .txt公費日数の割合3.Enabled = False

                        提供サービス_実績フォロー.TextBox5.Enabled = False 'TextBox5は公費対象サービスです
                        提供サービス_実績フォロー.txt公費給付1.Enabled = False
                        提供サービス_実績フォロー.txt公費給付2.Enabled = False
                        提供サービス_実績フォロー.lbl本人負担額.Visible = False
                        提供サービス_実績フォロー.txt本人負担額.Visible = False
                        提供サービス_実績フォロー.lbl円.Visible = False

                    End With

                End If

            ' This recipient's provider row supplies the care type, the care manager number and
            ' the residence; the care type then steers the facility branch and the benefit-kind
            ' choice below.
            da1 = New OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), con)
            dt1 = New DataTable
            da1.Fill(dt1)

            If dt1.Rows.Count > 0 Then
                With 利用者登録

                    .cbo介護の種類.Text = dt1.Rows(0).Item("介護の種類").ToString
                    .担当介護支援専門員番号.Text = dt1.Rows(0).Item("担当介護支援専門員番号").ToString
                    .cbo居住環境.Text = dt1.Rows(0).Item("居住環境").ToString

                    ' The plan radio buttons and the support-office fields are read from the 共通項目
                    ' row, not the provider row. They are filled only while the plan panel is
                    ' enabled and are cleared otherwise. Codes "1", "2" and "3" pick an option;
                    ' any other code leaves the options unchanged.
                    If 利用者登録.pnl居宅サービス計画.Enabled = True Then

                        If dt.Rows(0).Item("居宅サービス計画").ToString = "1" Then
                            .opt居宅介護支援事業所作成.Checked = True
                        End If

                        If dt.Rows(0).Item("居宅サービス計画").ToString = "2" Then
                            .opt自己作成.Checked = True
                        End If

                        If dt.Rows(0).Item("居宅サービス計画").ToString = "3" Then
                            .opt介護予防支援事業所作成.Checked = True
                        End If

                        ' This line tests the raw value for DBNull. The lines below test ToString
                        ' results, which are strings, so they always take the second branch; a
                        ' null column still shows as empty because DBNull.ToString returns an
                        ' empty string.
                        .居宅サービス計画作成依頼届出月日.Text = IIf(IsDBNull(dt.Rows(0).Item("居宅サービス計画作成依頼届出月日")), "", dt.Rows(0).Item("居宅サービス計画作成依頼届出月日"))
                        .cbo介護支援事業所番号.Text = IIf(IsDBNull(dt.Rows(0).Item("介護支援事業所番号").ToString), "", dt.Rows(0).Item("介護支援事業所番号").ToString)
                        .介護支援事業所.Text = IIf(IsDBNull(dt.Rows(0).Item("介護支援事業所").ToString), "", dt.Rows(0).Item("介護支援事業所").ToString)
                        .介護支援事業所郵便番号.Text = IIf(IsDBNull(dt.Rows(0).Item("介護支援事業所郵便番号").ToString), "", dt.Rows(0).Item("介護支援事業所郵便番号").ToString)
                        .介護支援事業所連絡先.Text = IIf(IsDBNull(dt.Rows(0).Item("介護支援事業所連絡先").ToString), "", dt.Rows(0).Item("介護支援事業所連絡先").ToString)
                        .担当者名.Text = IIf(IsDBNull(dt.Rows(0).Item("担当者名").ToString), "", dt.Rows(0).Item("担当者名").ToString)
                        .メールアドレス.Text = IIf(IsDBNull(dt.Rows(0).Item("メールアドレス").ToString), "", dt.Rows(0).Item("メールアドレス").ToString)

                    Else

                        .居宅サービス計画作成依頼届出月日.Text = ""
                        .cbo介護支援事業所番号.Text = ""
                        .介護支援事業所.Text = ""
                        .介護支援事業所郵便番号.Text = ""
                        .介護支援事業所連絡先.Text = ""
                        .担当者名.Text = ""
                        .メールアドレス.Text = ""

                    End If

                End With

            Else

                ' With no provider row the care type is cleared, so the facility branch below is
                ' skipped and the benefit-kind Select Case matches no case. The plan fields are
                ' still filled from 共通項目 exactly as in the branch above.
                With 利用者登録

                    .cbo介護の種類.Text = ""
                    .担当介護支援専門員番号.Text = ""
                    .cbo居住環境.Text = ""

                    If 利用者登録.pnl居宅サービス計画.Enabled = True Then

                        If dt.Rows(0).Item("居宅サービス計画").ToString = "1" Then
                            .opt居宅介護支援事業所作成.Checked = True
                        End If

                        If dt.Rows(0).Item("居宅サービス計画").ToString = "2" Then
                            .opt自己作成.Checked = True
                        End If

                        If dt.Rows(0).Item("居宅サービス計画").ToString = "3" Then
                            .opt介護予防支援事業所作成.Checked = True
                        End If

                        .居宅サービス計画作成依頼届出月日.Text = IIf(IsDBNull(dt.Rows(0).Item("居宅サービス計画作成依頼届出月日").ToString), "", dt.Rows(0).Item("居宅サービス計画作成依頼届出月日").ToString)
                        .cbo介護支援事業所番号.Text = IIf(IsDBNull(dt.Rows(0).Item("介護支援事業所番号").ToString), "", dt.Rows(0).Item("介護支援事業所番号").ToString)
                        .介護支援事業所.Text = IIf(IsDBNull(dt.Rows(0).Item("介護支援事業所").ToString), "", dt.Rows(0).Item("介護支援事業所").ToString)
                        .介護支援事業所郵便番号.Text = IIf(IsDBNull(dt.Rows(0).Item("介護支援事業所郵便番号").ToString), "", dt.Rows(0).Item("介護支援事業所郵便番号").ToString)
                        .介護支援事業所連絡先.Text = IIf(IsDBNull(dt.Rows(0).Item("介護支援事業所連絡先").ToString), "", dt.Rows(0).Item("介護支援事業所連絡先").ToString)
                        .担当者名.Text = IIf(IsDBNull(dt.Rows(0).Item("担当者名").ToString), "", dt.Rows(0).Item("担当者名").ToString)
                        .メールアドレス.Text = IIf(IsDBNull(dt.Rows(0).Item("メールアドレス").ToString), "", dt.Rows(0).Item("メールアドレス").ToString)

                    Else

                        .居宅サービス計画作成依頼届出月日.Text = ""
                        .cbo介護支援事業所番号.Text = ""
                        .介護支援事業所.Text = ""
                        .介護支援事業所郵便番号.Text = ""
                        .介護支援事業所連絡先.Text = ""
                        .担当者名.Text = ""
                        .メールアドレス.Text = ""

                    End If

                End With

            End If

            ' This read has no filter. The office fields come from whichever row the database
            ' returns first, whatever the recipient.
            da2 = New OleDbDataAdapter("SELECT * FROM サービス提供事業者", con)

            dt2 = New DataTable

            da2.Fill(dt2)

            If dt2.Rows.Count > 0 Then

                With 利用者登録
                    .居宅サービス業者番号.Text = IIf(IsDBNull(dt2.Rows(0).Item("居宅サービス業者番号").ToString), "", dt2.Rows(0).Item("居宅サービス業者番号").ToString)
                    .居宅サービス業者事業所名.Text = dt2.Rows(0).Item("居宅サービス業者事業所名").ToString
                    .郵便番号.Text = dt2.Rows(0).Item("郵便番号").ToString
                    .居宅サービス業者事業所所在地.Text = dt2.Rows(0).Item("居宅サービス業者事業所所在地").ToString
                    .居宅サービス業者事業所連絡先.Text = dt2.Rows(0).Item("居宅サービス業者事業所連絡先").ToString
                    .txt級地区分.Text = dt2.Rows(0).Item("級地区分").ToString
                    .cboサービス識別.Text = dt2.Rows(0).Item("サービス識別").ToString
                End With

            End If

            ' Only these three facility types load stay data. The care type comes from the
            ' provider row set above, so an empty care type skips this block.
            If 利用者登録.cbo介護の種類.Text = "介護老人福祉施設" Or 利用者登録.cbo介護の種類.Text = "介護老人保健施設" Or 利用者登録.cbo介護の種類.Text = "介護老人療養施設" Then

                ' Here the key is the stored 整理番号 converted by ToString rather than the form text
                ' converted by Val.
                da3 = New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 整理番号=" & dt.Rows(0).Item("整理番号").ToString, con)
                dt3 = New DataTable
                da3.Fill(dt3)

                If dt3.Rows.Count > 0 Then

                    ' Admission and discharge dates, main illness and nights away are shown only
                    ' while the stay panel is visible; otherwise the boxes keep their previous
                    ' text.
                    If 利用者登録.pnl入所期間.Visible = True Then

                        With 利用者登録

                            .txt入所日.Text = IIf(IsDBNull(dt3.Rows(0).Item("入院年月日").ToString), "", dt3.Rows(0).Item("入院年月日").ToString)
                            .txt退所日.Text = IIf(IsDBNull(dt3.Rows(0).Item("退院年月日").ToString), "", dt3.Rows(0).Item("退院年月日").ToString)
                            .txt主傷病.Text = IIf(IsDBNull(dt3.Rows(0).Item("主傷病").ToString), "", dt3.Rows(0).Item("主傷病").ToString)
                            .txt外泊日数.Text = dt3.Rows(0).Item("外泊日数").ToString

                        End With

                    End If

                End If


            End If

            If 帳票抽出.Visible = True Then '帳票抽出が表示されている場合は帳票リストの利用者にも反映

                帳票抽出.よみ.Text = dt.Rows(0).Item("よみ").ToString
                帳票抽出.氏名.Text = dt.Rows(0).Item("氏名").ToString

                If dt.Rows(0).Item("氏名").ToString = "予防給付" Then
                    帳票抽出.rdb予防給付.Checked = True
                End If

                If dt.Rows(0).Item("氏名").ToString = "介護給付" Then
                    帳票抽出.rdb介護給付.Checked = True
                End If

                ' 帳票抽出 gets the care type from its own read of the provider row, and its 実施年月 list
                ' is dropped open so a month can be picked next.
                da1 = New OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号=" & dt.Rows(0).Item("整理番号").ToString, con)
                dt1 = New DataTable
                da1.Fill(dt1)

                If dt1.Rows.Count > 0 Then

                    帳票抽出.cbo介護の種類.Text = dt1.Rows(0).Item("介護の種類").ToString
                    帳票抽出.cbo実施年月.DroppedDown = True

                End If

            End If

        End If

        '認定か予防かの判定をする

        Select Case 利用者登録.cbo介護の種類.Text
            ' The care type decides the benefit kind: the first list checks 介護給付 and the second
            ' checks 予防給付. An empty or unlisted type leaves both buttons as they were.
            Case "訪問介護", "訪問入浴介護", "訪問看護", "訪問リハビリテーション", "通所介護", "通所リハビリテーション", "福祉用具貸与", "短期入所生活介護", "短期入所療養介護(介護老人保健施設)", "短期入所療養介護(医療施設等)", "居宅介護支援", "居宅療養管理指導", "特定施設入居者生活介護", "夜間対応型訪問介護", "認知症対応型通所介護", "小規模多機能型居宅介護", "認知症対応型共同生活介護(短期利用以外)", "認知症対応型共同生活介護(短期利用)", "地域密着型特定施設入居者生活介護", "介護老人福祉施設", "介護老人保健施設", "介護老人療養施設"
                利用者登録.rdb介護給付.Checked = True
            Case "介護予防訪問介護", "介護予防訪問入浴介護", "介護予防訪問看護", "介護予防訪問リハビリテーション", "介護予防居宅療養管理指導", "介護予防通所介護", "介護予防介護予防通所リハビリテーション", "介護予防福祉用具貸与", "介護予防短期入所生活介護", "介護予防短期入所療養介護(介護老人保健施設)", "介護予防短期入所療養介護(医療施設等)", "介護予防支援", "介護予防特定施設入居者生活介護", "介護予防認知症対応型通所介護", "介護予防小規模多機能型居宅介護", "介護予防認知症対応型共同生活介護(短期利用以外)", "介護予防認知症対応型共同生活介護(短期利用)", "介護予防小規模多機能型居宅介護"
                利用者登録.rdb予防給付.Checked = True
        End Select

        '公費無しの場合

        If 利用者登録.txt公費1負担者番号.Text = "0" Then
            利用者登録.opt公費給付無.Checked = True
            利用者登録.txt公費1負担者番号.Text = ""
            利用者登録.txt公費2負担者番号.Text = ""
            利用者登録.txt公費3負担者番号.Text = ""

            利用者登録.txt公費1受給者番号.Text = ""
            利用者登録.txt公費2受給者番号.Text = ""
            利用者登録.txt公費3受給者番号.Text = ""

            利用者登録.txt公費1給付率.Text = ""
            利用者登録.txt公費2給付率.Text = ""
            利用者登録.txt公費3給付率.Text = ""

            利用者登録.txt公費日数の割合1.Text = ""
            利用者登録.txt公費日数の割合2.Text = ""
            利用者登録.txt公費日数の割合3.Text = ""
        End If

        '公費1つ有りの場合

        If 利用者登録.txt公費1負担者番号.Text <> "0" And 利用者登録.txt公費2負担者番号.Text = "0" Then

            利用者登録.opt公費給付有.Checked = True
            利用者登録.txt公費2負担者番号.Text = ""
            利用者登録.txt公費3負担者番号.Text = ""

            利用者登録.txt公費2受給者番号.Text = ""
            利用者登録.txt公費3受給者番号.Text = ""

            利用者登録.txt公費2給付率.Text = ""
            利用者登録.txt公費3給付率.Text = ""

            利用者登録.txt公費日数の割合2.Text = ""
            利用者登録.txt公費日数の割合3.Text = ""

        End If

        '公費2つ有りの場合

        If 利用者登録.txt公費1負担者番号.Text <> "0" And 利用者登録.txt公費2負担者番号.Text <> "0" And 利用者登録.txt公費3負担者番号.Text = "0" Then

            利用者登録.opt公費給付有.Checked = True
            利用者登録.txt公費3負担者番号.Text = ""

            利用者登録.txt公費3受給者番号.Text = ""

            利用者登録.txt公費3給付率.Text = ""

            利用者登録.txt公費日数の割合3.Text = ""

        End If

        ' The three blocks above treat "0" in a funder-number box as an unused slot and run in
        ' order. "0" in slot 1 clears all slots. A nonzero slot 1 with slot 2 "0" keeps only slot
        ' 1. Slots 1 and 2 set with slot 3 "0" clears slot 3. For example, "12345678", "0", "0"
        ' leaves slot 1 filled with 有 checked. This block then catches the case where all three
        ' numbers are empty, including after the first block ran, and sets 無.
        If 利用者登録.txt公費1負担者番号.Text = "" And 利用者登録.txt公費2負担者番号.Text = "" And 利用者登録.txt公費3負担者番号.Text = "" Then

            利用者登録.opt公費給付無.Checked = True

            利用者登録.txt公費1受給者番号.Text = ""
            利用者登録.txt公費2受給者番号.Text = ""
            利用者登録.txt公費3受給者番号.Text = ""

            利用者登録.txt公費1給付率.Text = ""
            利用者登録.txt公費2給付率.Text = ""
            利用者登録.txt公費3給付率.Text = ""

            利用者登録.txt公費日数の割合1.Text = ""
            利用者登録.txt公費日数の割合2.Text = ""
            利用者登録.txt公費日数の割合3.Text = ""

        End If

        ' An empty insurance rate defaults to 90.
        If 利用者登録.txt保険給付率.Text = "" Then
            利用者登録.txt保険給付率.Text = 90
        End If

        ' A value below 1 is treated as a fraction and scaled to a percentage, so "0.9" becomes
        ' 90. A stored 0 also passes this test and stays 0.
        If Val(利用者登録.txt保険給付率.Text) < 1 Then
            利用者登録.txt保険給付率.Text = 利用者登録.txt保険給付率.Text * 100
        End If

        年齢表示()

        ' 介護記録マスタ is read again for every care type, not only the facility types above, because
        ' the treatment options are always set.
        da1 = New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 整理番号 =" & Val(利用者登録.txt整理番号.Text), con)

        ' データテーブル の作成
        dt1 = New DataTable

        ' アダプタで受け取ったデータをデータテーブルに格納
        da1.Fill(dt1)

        If dt1.Rows.Count > 0 Then

            ' The column text is compared with True, so a text of "True" checks 有 and any other
            ' value checks 無. With no row, both options fall back to 無.
            If dt1.Rows(0).Item("緊急時診療有").ToString = True Then
                利用者登録.opt緊急時施設治療有.Checked = True
            Else
                利用者登録.opt緊急時施設治療無.Checked = True
            End If

            If dt1.Rows(0).Item("特定診療有").ToString = True Then
                利用者登録.opt特定診療有.Checked = True
            Else
                利用者登録.opt特定診療無.Checked = True
            End If

        Else
            利用者登録.opt緊急時施設治療無.Checked = True
            利用者登録.opt特定診療無.Checked = True
        End If

    End Sub


End Module
