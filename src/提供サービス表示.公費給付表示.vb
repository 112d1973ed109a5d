' Fills the public-funding parts of the registration and follow-up screens for the 整理番号 typed on
' the follow-up screen. It first reads 共通項目 for that number to set the reduction option. It then
' reads 公費給付 for that number and the chosen 実施年月 to enable the funding controls and to pick a
' label from 公費摘要区分 and the two-digit prefix of the first payer number. After that, one pass per
' 共通項目 row enables or clears the registration funding fields from 公費負担者番号1, and a final pass sets
' each slot's 給付率 from its payer number prefix. Each step writes the same form controls, so later
' steps override earlier ones and the order must be kept, and the label step reads payer numbers
' already on 利用者登録, so that screen must hold the client before this runs.
Partial Module 提供サービス表示

    '==============================================================================================================
    '機能･･･公費給付表示

    Public Sub 公費給付表示()

        ' The connection is never opened here. Each Fill opens it and closes it again because it
        ' starts closed.
        Dim Cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
        "C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' The As clause types all three names, so Da and Da3 are adapters too. Da3 and Dt3 are
        ' assigned again by the rate pass at the end.
        Dim Da, Da3, Da4 As OleDb.OleDbDataAdapter   '' データアダプタ
        ' Dt holds the 共通項目 rows that both closing loops iterate, so its row count sets how many
        ' passes they make.
        Dim Dt, Dt3, Dt4 As DataTable                         ''データセット

        ' An empty box ends the routine before any query and leaves both screens as they were. A
        ' box holding only spaces is not empty here, so the queries run with Val giving 0.
        If 提供サービス_実績フォロー.txt整理番号.Text = "" Then Exit Sub


        ' Val reads leading digits only. "0123" becomes 123, and text without leading digits
        ' becomes 0, which queries 整理番号 = 0.
        Da = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
        Dt = New DataTable
        Da.Fill(Dt)

        ' Only the first 共通項目 row sets the reduction option. With no row, both reduction options
        ' are left as they were.
        If Dt.Rows.Count > 0 Then

            ' Only a null 軽減率 means no reduction. Any stored value, including 0, checks the 有
            ' option.
            If IsDBNull(Dt(0)("軽減率")) = True Then
                利用者登録.opt社旗福祉法人等による軽減無.Checked = True
            Else
                利用者登録.opt社旗福祉法人等による軽減有.Checked = True
            End If

        End If

        ' OLE DB binds ? by position, not by name, so the parameter added below fills the only ?
        ' whatever it is called. The 整理番号 goes into the text as a number.
        Da3 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 公費給付 WHERE 実施年月=?" _
        & " AND 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text), Cn)
        ' The month is passed as the combo's text, so a row matches only when that text compares
        ' equal to the stored 実施年月.
        Da3.SelectCommand.Parameters.AddWithValue("@実施年月", 提供サービス_実績フォロー.cbo実施年月.Text)
        Dt3 = New DataTable
        ' This result only chooses the branch below and supplies its first row's 公費摘要区分. The rate
        ' pass replaces Dt3 later.
        Da3.Fill(Dt3)

        ' Only the first 公費給付 row for the month is read.
        If Dt3.Rows.Count > 0 Then

            '実績入力時に公費届出があれば非表示解除
            提供サービス_実績フォロー.TextBox5.Enabled = True
            提供サービス_実績フォロー.txt公費給付1.Enabled = True
            提供サービス_実績フォロー.txt公費給付2.Enabled = True

            ' An empty or null 公費摘要区分 leaves txt公費給付1 with its current text, since DBNull.ToString
            ' gives "".
            If Dt3(0)("公費摘要区分").ToString = "" Then

            Else

                ' Category 3 uses different labels from categories 1, 2 and 4 for codes 21, 86, 87
                ' and 81. Change the tables separately.
                If Dt3(0)("公費摘要区分").ToString = 3 Then

                    ' The first two characters of the payer number pick the label, e.g. "12345678"
                    ' gives 12. These are independent Ifs, so when none matches, txt公費給付1 keeps
                    ' its old text. For 51, 88 and 81 nothing is set unless opt特定疾患11 or opt特定疾患12
                    ' is checked.
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 10 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "感染症(一般)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 21 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "通院医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 15 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "更正医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 19 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "原爆(一般)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 86 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "被爆体験者精神"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 51 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "特定疾患"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 51 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "血液凝固"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 88 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "水俣病"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 88 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "メチル水銀"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 87 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "有機ヒ素化合物・緊急措置"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 66 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "石綿・指定疾病医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 58 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "特別対策"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 81 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "訪問介護負担 (原爆)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 81 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "訪問介護以外負担 (原爆)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 25 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "中国残留邦人等支援"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 12 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "生活保護"
                    End If

                    ' This test is on the text, so the second payer number must begin with the
                    ' characters "12", while the first slot is matched by number. The self-pay
                    ' amount controls are made visible only here, in the category 4 copy, and for
                    ' a nonzero first payer number below.
                    If 提供サービス_実績フォロー.txt公費給付1.Text <> "生活保護" And 利用者登録.txt公費2負担者番号.Text Like "12*" Then
                        提供サービス_実績フォロー.txt公費給付2.Visible = True
                        提供サービス_実績フォロー.txt公費給付2.Text = "生活保護"
                        提供サービス_実績フォロー.lbl本人負担額.Visible = True
                        提供サービス_実績フォロー.txt本人負担額.Visible = True
                        提供サービス_実績フォロー.lbl円.Visible = True
                    End If

                End If

                ' The ToString text is converted to a number for this test, so "4" and "04" both
                ' match, while non-numeric text raises an InvalidCastException. Categories other
                ' than 1 to 4 enable the controls but change no label.
                If Dt3(0)("公費摘要区分").ToString = 4 Then
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 10 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "感染症(一般)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 21 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "精神保健(通院)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 15 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "更正医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 19 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "原爆(一般)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 86 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "原爆･被爆体験者医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 51 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "特定疾患"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 51 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "血液凝固"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 88 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "水俣病"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 88 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "メチル水銀"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 87 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "石綿ヒ素化合物・緊急措置"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 66 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "石綿・指定疾病医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 58 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "特別対策"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 81 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "訪問介護(原爆)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 81 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "訪問介護以外(原爆)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 25 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "中国残留邦人等支援"
                    End If

                    ' When slot 1 gets the 生活保護 label, the check below is skipped, so txt公費給付2
                    ' keeps its earlier visibility and text.
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 12 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "生活保護"
                    End If

                    ' The test reads txt公費給付1 as the prefix tests left it. That can be text from
                    ' an earlier call when no prefix matched. For example, payer 1 "21…" with
                    ' payer 2 "12…" shows "精神保健(通院)" with "生活保護" beside it.
                    If 提供サービス_実績フォロー.txt公費給付1.Text <> "生活保護" And 利用者登録.txt公費2負担者番号.Text Like "12*" Then
                        提供サービス_実績フォロー.txt公費給付2.Visible = True
                        提供サービス_実績フォロー.txt公費給付2.Text = "生活保護"
                        提供サービス_実績フォロー.lbl本人負担額.Visible = True
                        提供サービス_実績フォロー.txt本人負担額.Visible = True
                        提供サービス_実績フォロー.lbl円.Visible = True
                    End If

                End If

                ' Categories 1 and 2 use this block. It sets the same labels as the category 4
                ' block above and always hides txt公費給付2.
                If Dt3(0)("公費摘要区分").ToString = 1 Or Dt3(0)("公費摘要区分").ToString = 2 Then

                    ' This block sets no txt公費給付2 text and leaves the self-pay amount controls
                    ' unchanged. The closing line only hides txt公費給付2, so its old text stays
                    ' behind it.
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 10 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "感染症(一般)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 21 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "精神保健(通院)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 15 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "更正医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 19 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "原爆(一般)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 86 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "原爆･被爆体験者医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 51 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "特定疾患"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 51 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "血液凝固"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 88 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "水俣病"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 88 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "メチル水銀"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 87 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "石綿ヒ素化合物・緊急措置"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 66 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "石綿・指定疾病医療"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 58 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "特別対策"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 81 And 利用者登録.opt特定疾患11.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "訪問介護(原爆)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 81 And 利用者登録.opt特定疾患12.Checked = True Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "訪問介護以外(原爆)"
                    End If
                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 25 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "中国残留邦人等支援"
                    End If

                    If Val(Left(利用者登録.txt公費1負担者番号.Text, 2)) = 12 Then
                        提供サービス_実績フォロー.txt公費給付1.Text = "生活保護"
                    End If

                    提供サービス_実績フォロー.txt公費給付2.Visible = False

                End If

            End If

        Else '実施月内で公費記録がもしかしてない場合
            利用者登録.opt公費給付無.Checked = True
            利用者登録.txt公費1負担者番号.Enabled = False
            利用者登録.txt公費1受給者番号.Enabled = False
            利用者登録.txt公費1給付率.Enabled = False
            利用者登録.txt公費日数の割合1.Enabled = False
            利用者登録.txt公費2負担者番号.Enabled = False
            利用者登録.txt公費2受給者番号.Enabled = False
            利用者登録.txt公費2給付率.Enabled = False
            利用者登録.txt公費日数の割合2.Enabled = False
            利用者登録.txt公費3負担者番号.Enabled = False
            利用者登録.txt公費3受給者番号.Enabled = False
            利用者登録.txt公費3給付率.Enabled = False
            利用者登録.txt公費日数の割合3.Enabled = False
            提供サービス_実績フォロー.txt公費給付1.Text = ""
            提供サービス_実績フォロー.txt公費給付2.Text = ""

            提供サービス_実績フォロー.TextBox5.Enabled = False
            提供サービス_実績フォロー.txt公費給付1.Enabled = False
            提供サービス_実績フォロー.txt公費給付2.Enabled = False
            提供サービス_実績フォロー.lbl本人負担額.Visible = False
            提供サービス_実績フォロー.txt本人負担額.Visible = False
            提供サービス_実績フォロー.lbl円.Visible = False

        End If


        ' With no 共通項目 row, neither this loop nor the rate loop below runs, so the registration
        ' fields keep their previous state. With several rows, each pass writes the same controls
        ' and the last row decides.
        For J = 0 To Dt.Rows.Count - 1

            ' This query takes 整理番号 from 利用者登録, not from the follow-up screen used by the queries
            ' above.
            Da4 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 公費給付 WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), Cn)
            ' The key comes from the registration textbox, not from row J, so every pass runs the
            ' same query.
            Dt4 = New DataTable
            Da4.Fill(Dt4)
            ' Each pass tests row J of 共通項目, so the enable or clear decision follows that row's
            ' 公費負担者番号1.
            With 利用者登録

                ' This runs after the 公費給付 checks and overrides them. A zero or null first payer
                ' number disables TextBox5 and the subsidy labels even when the month has 公費給付
                ' records. DBNull gives "" here, and Val("") is 0.
                If Val(Dt(J)("公費負担者番号1").ToString) > 0 Then   '１行目

                    ' One nonzero first payer number enables all three subsidy slots, not just the
                    ' first.
                    .opt公費給付有.Checked = True
                    ' Only Enabled changes in this branch. The payer number texts stay as they
                    ' are, and the rate pass then reads them.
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

                    提供サービス_実績フォロー.TextBox5.Enabled = True
                    提供サービス_実績フォロー.txt公費給付1.Enabled = True
                    提供サービス_実績フォロー.txt公費給付2.Enabled = True
                    提供サービス_実績フォロー.lbl本人負担額.Visible = True
                    提供サービス_実績フォロー.txt本人負担額.Visible = True
                    提供サービス_実績フォロー.lbl円.Visible = True
                Else

                    ' Clearing the payer numbers here makes the rate pass below skip all three
                    ' slots, so their rates stay empty.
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
                    ' The fields are emptied before they are disabled, so no stale funding data
                    ' stays visible in a locked box.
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

                    提供サービス_実績フォロー.TextBox5.Enabled = False
                    提供サービス_実績フォロー.txt公費給付1.Enabled = False
                    提供サービス_実績フォロー.txt公費給付2.Enabled = False
                    提供サービス_実績フォロー.lbl本人負担額.Visible = False
                    提供サービス_実績フォロー.txt本人負担額.Visible = False
                    提供サービス_実績フォロー.lbl円.Visible = False

                End If
            End With
        Next


        ' Each slot's rate comes from the first two characters of its payer number. "21123456"
        ' gives "1", while 10, 19, 87, 88, 66 or any other prefix gives "". An empty payer number
        ' leaves its rate as it was.
        For J = 0 To Dt.Rows.Count - 1
            ' Nothing in this loop depends on J or changes a payer number, so every pass computes
            ' the same rates, and several rows give the same result as one.
            Da3 = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 公費給付 WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), Cn)
            Dt3 = New DataTable
            Da3.Fill(Dt3)

            With 利用者登録

                ' A payer number of "0" is not empty. Its prefix "0" falls to Case Else, which
                ' blanks the rate.
                If .txt公費1負担者番号.Text <> "" Then
                    Dim b = Left(.txt公費1負担者番号.Text, 2)
                    ' A one-digit payer number such as "5" yields "5" here and falls to Case Else.
                    Select Case b
                        ' Each Case compares the two-character text with a number, so "21" matches
                        ' 21 and a one-character "5" matches nothing. Text that is not numeric,
                        ' such as "A1", raises an InvalidCastException at the first Case.
                        Case 21
                            ' The number 1 is written as the text "1". This is the same fraction
                            ' form 利用者表示 shows for a stored rate of 100.
                            .txt公費1給付率.Text = 1
                        Case 15
                            .txt公費1給付率.Text = 1
                        Case 86
                            .txt公費1給付率.Text = 1
                        Case 51
                            .txt公費1給付率.Text = 1
                        Case 58
                            .txt公費1給付率.Text = 1
                        Case 81
                            .txt公費1給付率.Text = 1
                        Case 25
                            .txt公費1給付率.Text = 1
                        Case 12
                            .txt公費1給付率.Text = 1
                        ' Any prefix outside the list blanks the rate, even one the user typed by
                        ' hand.
                        Case Else
                            .txt公費1給付率.Text = ""
                    End Select
                End If

                ' Slot 2 uses the same prefix table as slot 1. The three Select blocks must be
                ' changed together to keep the slots consistent.
                If .txt公費2負担者番号.Text <> "" Then
                    Dim b = Left(.txt公費2負担者番号.Text, 2)
                    Select Case b
                        Case 21
                            .txt公費2給付率.Text = 1
                        Case 15
                            .txt公費2給付率.Text = 1
                        Case 86
                            .txt公費2給付率.Text = 1
                        Case 51
                            .txt公費2給付率.Text = 1
                        Case 58
                            .txt公費2給付率.Text = 1
                        Case 81
                            .txt公費2給付率.Text = 1
                        Case 25
                            .txt公費2給付率.Text = 1
                        Case 12
                            .txt公費2給付率.Text = 1
                        Case Else
                            .txt公費2給付率.Text = ""
                    End Select
                End If

                ' Slot 3 is tested on its own. A filled third payer number gets a rate even when
                ' the second is empty.
                If .txt公費3負担者番号.Text <> "" Then
                    Dim b = Left(.txt公費3負担者番号.Text, 2)
                    Select Case b
                        Case 21
                            .txt公費3給付率.Text = 1
                        Case 15
                            .txt公費3給付率.Text = 1
                        Case 86
                            .txt公費3給付率.Text = 1
                        Case 51
                            .txt公費3給付率.Text = 1
                        Case 58
                            .txt公費3給付率.Text = 1
                        Case 81
                            .txt公費3給付率.Text = 1
                        Case 25
                            .txt公費3給付率.Text = 1
                        Case 12
                            .txt公費3給付率.Text = 1
                        Case Else
                            .txt公費3給付率.Text = ""
                    End Select
                End If

            End With
        Next

    End Sub

End Module
