''' <summary>
''' Name picker: clicking a name in ListBox1 copies that person's data into whichever of 利用者登録,
''' 提供サービス_実績フォロー and 帳票抽出 is visible, then the picker closes.
''' </summary>
Public Class よみ選択

    ''' <summary>
    ''' The three visible-form checks are independent, so every open target form is filled from the
    ''' same click. The picker closes at the end in every case.
    ''' </summary>
    Private Sub ListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Click

        ' Every adapter on CN finds the connection closed. Fill opens it for its query and closes
        ' it again, so no explicit Open or Close is needed.
        Dim CN As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' All people are read once and matched in memory. This table's row order plays no part in
        ' positioning the navigator, which follows the list index instead.
        Dim DA As New OleDb.OleDbDataAdapter("SELECT * FROM 共通項目 ORDER BY 整理番号", CN)
        ' DT receives every 共通項目 row in 整理番号 order. The three form blocks below only read it, and
        ' each one scans it again from row 0, so one Fill serves every target form on this click.
        Dim DT As New DataTable
        ' rnum only counts navigator clicks in the two stepping loops. Its value after a loop is
        ' not read anywhere.
        Dim rnum As Integer
        ' num indexes DT rows in all three name scans. Each scan restarts it at 0 and runs to the
        ' last row.
        Dim num As Integer
        ' 登録済 is the last index of a stepping loop. GetItemText(SelectedIndex) gives the index as
        ' text, and subtracting 1 turns it back into a number. SelectedIndex 3 gives "3", then 2,
        ' and For 0 To 2 clicks MoveNext three times. Index 0 gives -1, so the loop does not run.
        Dim 登録済 As Integer


        ' Fill runs before any Visible test, so the whole person table is read on every click,
        ' even when none of the three forms is showing. If this query throws, the handler ends
        ' here, before any form is touched and before the picker closes.
        DA.Fill(DT)

        ' BindingNavigator1 is rebound to 共通項目BindingSource first, so the MoveNext clicks below
        ' move that source's current record and not some other binding.
        If 利用者登録.Visible = True Then
            利用者登録.BindingNavigator1.BindingSource = 利用者登録.共通項目BindingSource
            登録済 = ListBox1.GetItemText(ListBox1.SelectedIndex) - 1
            ' Each PerformClick moves the navigator one record forward from wherever it stands, so
            ' it ends at its starting position plus SelectedIndex.
            For rnum = 0 To 登録済
                利用者登録.BindingNavigatorMoveNextItem.PerformClick()
            Next

            ' Every DT row is compared with the selected list text. If no row carries that name,
            ' nothing in this block changes, and only the navigator has moved.
            For num = 0 To DT.Rows.Count - 1
                ' Matching is by the displayed name, not by the list position used to step the
                ' navigator above. Every row with the same name matches and the loop does not
                ' stop. With duplicate names, the last matching row's values are the ones left in
                ' the form.
                If ListBox1.GetItemText(ListBox1.SelectedItem) = DT(num).Item("氏名") Then
                    ' All assignments in this With go to the 利用者登録 form object whose Visible
                    ' property was just tested, so the user sees the values at once.
                    With 利用者登録
                        ' Unlike the fields below, this value is not passed through ToString. It
                        ' therefore depends on 整理番号 never being null in 共通項目, because a null
                        ' cannot be assigned straight to Text.
                        .txt整理番号.Text = DT(num).Item("整理番号")
                        ' ToString turns a null column into empty text, so a missing reading
                        ' clears the box instead of failing. The other ToString fields in this
                        ' With rely on the same conversion.
                        .よみ.Text = DT(num).Item("よみ").ToString
                        .氏名.Text = DT(num).Item("氏名").ToString
                        .txt被保険者番号.Text = DT(num).Item("被保険者番号").ToString
                        .保険者番号.Text = DT(num).Item("保険者番号").ToString
                        ' The birth date appears in whatever form ToString gives for the stored
                        ' value. No date formatting or checking is applied here.
                        .txt生年月日.Text = DT(num).Item("生年月日").ToString
                        ' Any value other than "男", including an empty one, shows as "女".
                        If DT(num).Item("性別") = "男" Then
                            ' Only the exact text "男" selects this item. The combo's Text is set
                            ' directly, not chosen by list index.
                            .cbo性別.Text = "男"
                        Else
                            .cbo性別.Text = "女"
                        End If
                        ' Care level, certification period, benefit rate and burden stage are
                        ' copied as text. No range, format or period-order checks are made on them
                        ' here.
                        .cbo介護区分.Text = DT(num).Item("介護区分").ToString
                        .txt認定有効期間開始.Text = DT(num).Item("認定有効期間開始").ToString
                        .txt認定有効期間終了.Text = DT(num).Item("認定有効期間終了").ToString
                        .txt保険給付率.Text = DT(num).Item("保険給付率").ToString
                        ' This is the last of the plain field copies. The subsidy, provider and
                        ' plan values below come from two further queries and from more columns of
                        ' the same DT row.
                        .cbo利用者負担段階.Text = DT(num).Item("利用者負担段階").ToString
                    End With


                    ' OLE DB binds ? placeholders by position, so the name given to AddWithValue
                    ' is only a label. Any added placeholder needs its parameter added in the same
                    ' order.
                    Dim DA2 As New OleDb.OleDbDataAdapter("SELECT * FROM 公費給付 WHERE 整理番号=?", CN)
                    ' The key is taken straight from the matched 共通項目 row, so the subsidy row is
                    ' found by 整理番号, not by name.
                    DA2.SelectCommand.Parameters.AddWithValue("整理番号", DT(num).Item("整理番号"))
                    Dim DT2 As New DataTable

                    ' DT2 is filled once for each matching row. With a duplicated name the 公費給付
                    ' query runs once per match, and the last match's result decides the rate
                    ' boxes.
                    DA2.Fill(DT2)
                    ' Whether 公費負担者番号1 is filled decides if the person has a public subsidy at
                    ' all. The second and third slots are read only in that case. Otherwise every
                    ' subsidy box is emptied, so nothing from the previous person stays visible.
                    If IsDBNull(DT(num).Item("公費負担者番号1")) = False Then '公費の入力がある場合（データが登録されているか？）
                        利用者登録.opt公費給付有.Checked = True
                        利用者登録.txt公費1負担者番号.Text = DT(num).Item("公費負担者番号1").ToString
                        利用者登録.txt公費1受給者番号.Text = DT(num).Item("公費受給者番号1").ToString
                        利用者登録.txt公費2負担者番号.Text = IIf(IsDBNull(DT(num).Item("公費負担者番号2").ToString), "", DT(num).Item("公費負担者番号2").ToString)
                        利用者登録.txt公費2受給者番号.Text = IIf(IsDBNull(DT(num).Item("公費受給者番号2").ToString), "", DT(num).Item("公費受給者番号2").ToString)
                        利用者登録.txt公費3負担者番号.Text = IIf(IsDBNull(DT(num).Item("公費負担者番号3").ToString), "", DT(num).Item("公費負担者番号3").ToString)
                        利用者登録.txt公費3受給者番号.Text = IIf(IsDBNull(DT(num).Item("公費受給者番号3").ToString), "", DT(num).Item("公費受給者番号3").ToString)
                        利用者登録.txt公費日数の割合1.Text = DT(num).Item("公費日数の割合1").ToString
                        ' Benefit rates come from the 公費給付 table, not from 共通項目, and only its
                        ' first row is used. With no 公費給付 row, the rate boxes keep their current
                        ' text.
                        If DT2.Rows.Count > 0 Then
                            ' Each of the three rate slots is tested and copied on its own, and
                            ' all of them read row 0 of DT2. A later slot can therefore be filled
                            ' while an earlier one is not, or the other way round.
                            If IsDBNull(DT2(0).Item("公費給付率1").ToString) = False Then
                                利用者登録.txt公費1給付率.Text = DT2(0).Item("公費給付率1").ToString
                            End If
                            If IsDBNull(DT2(0).Item("公費給付率2").ToString) = False Then
                                利用者登録.txt公費2給付率.Text = DT2(0).Item("公費給付率2").ToString
                            End If
                            If IsDBNull(DT2(0).Item("公費給付率3").ToString) = False Then
                                利用者登録.txt公費3給付率.Text = DT2(0).Item("公費給付率3").ToString
                            End If
                        End If
                    Else
                        利用者登録.opt公費給付無.Checked = True
                        利用者登録.txt公費1負担者番号.Text = ""
                        利用者登録.txt公費2負担者番号.Text = ""
                        利用者登録.txt公費3負担者番号.Text = ""
                        利用者登録.txt公費1受給者番号.Text = ""
                        利用者登録.txt公費2受給者番号.Text = ""
                        利用者登録.txt公費3受給者番号.Text = ""
                        利用者登録.txt公費日数の割合1.Text = ""
                        利用者登録.txt公費1給付率.Text = ""
                        利用者登録.txt公費2給付率.Text = ""
                        利用者登録.txt公費3給付率.Text = ""
                    End If

                    ' The registration form takes its care type from the provider table.
                    Dim IDA As New OleDb.OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号=?", CN)
                    ' The binding is positional as in the 公費給付 query: one ? placeholder and one
                    ' parameter, keyed by the matched row's 整理番号.
                    IDA.SelectCommand.Parameters.AddWithValue("整理番号", DT(num).Item("整理番号"))
                    Dim IDT As New DataTable
                    ' Only row 0 of this result is read below. Any further provider rows with the
                    ' same 整理番号 are ignored.
                    IDA.Fill(IDT)
                    ' With no provider row, the care type and the service-plan radio are left as
                    ' they were.
                    If IDT.Rows.Count > 0 Then '（データが登録されているか？）
                        利用者登録.cbo介護の種類.Text = IDT(0).Item("介護の種類").ToString


                        ' 居宅サービス計画 is read from 共通項目, not from the provider row, but only when a
                        ' provider row exists. Values 1, 2 and 3 select the three plan radios. Any
                        ' other value leaves them unchanged.
                        If IsDBNull(DT(num).Item("居宅サービス計画")) = False Then
                            ' The three tests are separate Ifs, but one value can equal at most
                            ' one of 1, 2 or 3. At most one plan radio is therefore set for each
                            ' matching row.
                            If DT(num).Item("居宅サービス計画") = 1 Then
                                利用者登録.opt居宅介護支援事業所作成.Checked = True
                            End If
                            If DT(num).Item("居宅サービス計画") = 2 Then
                                利用者登録.opt自己作成.Checked = True
                            End If
                            If DT(num).Item("居宅サービス計画") = 3 Then
                                利用者登録.opt介護予防支援事業所作成.Checked = True
                            End If
                        End If
                    End If
                End If
            Next
        End If
        ' This block is independent of the registration block. When both forms are visible, both
        ' navigators are stepped by the same SelectedIndex and both forms end up on the same
        ' person.
        If 提供サービス_実績フォロー.Visible = True Then
            提供サービス_実績フォロー.BindingNavigator1.BindingSource = 提供サービス_実績フォロー.共通項目BindingSource

            登録済 = ListBox1.GetItemText(ListBox1.SelectedIndex) - 1
            ' The count works as above. SelectedIndex 2 gives 登録済 1 and two MoveNext clicks. Index
            ' 0 gives -1 and no click, which leaves this navigator where it stood.
            For rnum = 0 To 登録済
                提供サービス_実績フォロー.BindingNavigatorMoveNextItem.PerformClick()
            Next

            ' Same name matching as above. Duplicate names leave the last match's values and the
            ' last match's service table in the grid.
            For num = 0 To DT.Rows.Count - 1

                ' The same DT and the same list text are used as in the registration block. With
                ' duplicate names, both forms therefore end on the same last-matching row.
                If ListBox1.GetItemText(ListBox1.SelectedItem) = DT(num).Item("氏名") Then
                    With 提供サービス_実績フォロー
                        ' Here 整理番号 goes through ToString, so a null key shows as empty text
                        ' instead of failing the assignment as it would on the registration form.
                        .txt整理番号.Text = DT(num).Item("整理番号").ToString
                        .よみ.Text = DT(num).Item("よみ").ToString
                        ' Only the number, reading and name are copied into this form. The
                        ' insurance and subsidy fields are not copied to it from DT.
                        .氏名.Text = DT(num).Item("氏名").ToString
                        ' The benefit group starts from the registration form's current radio,
                        ' even when that form is not visible. Most type branches below then
                        ' overwrite it.
                        If 利用者登録.rdb介護給付.Checked = True Then
                            提供サービス_実績フォロー.rdb介護給付.Checked = True
                        Else
                            提供サービス_実績フォロー.rdb予防給付.Checked = True
                        End If

                        ' Here the care type comes from 共通項目, and the toggle is chosen by exact
                        ' text match. Text that matches no case leaves every toggle as it was.
                        Dim IDT As String = DT(num).Item("介護の種類").ToString
                        ' In this block IDT is a String holding the care-type text, not a
                        ' DataTable as in the other two blocks. For example, "訪問介護" checks tgl訪問介護
                        ' here, and the second chain further down then loads its table.
                        If IDT = "訪問介護" Then
                            .tgl訪問介護.Checked = True

                        ElseIf IDT = "介護予防訪問介護" Then
                            ' Each 介護予防 type has its own toggle, separate from the matching 介護給付
                            ' toggle checked in the branch just above it.
                            .tgl介護予防訪問介護.Checked = True

                        ElseIf IDT = "訪問入浴介護" Then
                            .tgl訪問入浴介護.Checked = True

                        ElseIf IDT = "介護予防訪問入浴介護" Then
                            .tgl介護予防訪問入浴介護.Checked = True

                        ElseIf IDT = "訪問看護" Then
                            .tgl訪問看護.Checked = True

                        ElseIf IDT = "介護予防訪問看護" Then
                            .tgl介護予防訪問看護.Checked = True

                        ElseIf IDT = "訪問リハビリテーション" Then
                            .tgl訪問リハ.Checked = True

                        ElseIf IDT = "介護予防訪問リハビリテーション" Then
                            .tgl介護予防訪問リハ.Checked = True

                        ElseIf IDT = "居宅療養管理指導" Then
                            .tgl居宅療養管理指導.Checked = True

                        ElseIf IDT = "介護予防居宅療養管理指導" Then
                            .tgl介護予防療養管理指導.Checked = True

                        ElseIf IDT = "通所介護" Then
                            .tgl通所介護.Checked = True

                        ElseIf IDT = "介護予防通所介護" Then
                            .tgl介護予防通所介護.Checked = True

                        ElseIf IDT = "通所リハビリテーション" Then
                            .tgl通所リハ.Checked = True

                        ElseIf IDT = "介護予防通所リハビリテーション" Then
                            .tgl介護予防通所リハ.Checked = True

                        ElseIf IDT = "短期入所生活介護" Then
                            .tgl短期入所生活.Checked = True

                        ElseIf IDT = "介護予防短期入所生活介護" Then
                            .tgl介護予防短期入所生活介護.Checked = True

                        ElseIf IDT = "短期入所療養介護(介護老人保健施設)" Then
                            ' The half-width parentheses are part of the compared text, so the
                            ' stored care type must contain them exactly as written here.
                            .tgl短期入所療養老健.Checked = True

                        ElseIf IDT = "介護予防短期入所療養介護(介護老人保健施設)" Then
                            .tgl介護予防短期入所療養老健.Checked = True

                        ElseIf IDT = "短期入所療養介護(医療施設等)" Then
                            .tgl短期入所療養医療.Checked = True

                        ElseIf IDT = "介護予防短期入所療養介護(医療施設等)" Then
                            .tgl介護予防短期入所療養医療施設.Checked = True

                        ElseIf IDT = "福祉用具貸与" Then
                            .tgl福祉用具貸与.Checked = True

                        ElseIf IDT = "介護予防福祉用具貸与" Then
                            .tgl介護予防福祉用具貸与.Checked = True

                        ElseIf IDT = "居宅介護支援" Then
                            .tgl居宅介護支援.Checked = True

                        ElseIf IDT = "夜間対応型訪問介護" Then
                            .tgl夜間対応型訪問介護.Checked = True

                        ElseIf IDT = "認知症対応型通所介護" Then
                            .tgl認知症対応型通所介護.Checked = True

                        ElseIf IDT = "介護予防認知症対応型通所介護" Then
                            .tgl介護予防認知症対応型通所介護.Checked = True

                        ElseIf IDT = "小規模多機能型居宅介護(短期利用以外)" Then
                            ' (短期利用以外) and (短期利用) are different strings with different toggles. =
                            ' compares whole strings, so neither one matches the other by prefix.
                            .tgl小規模多機能型居宅介護短期利用以外.Checked = True

                        ElseIf IDT = "小規模多機能型居宅介護(短期利用)" Then
                            .tgl小規模多機能型居宅介護短期利用.Checked = True

                        ElseIf IDT = "介護予防小規模多機能型居宅介護(短期利用以外)" Then
                            .tgl介護予防小規模多機能型居宅介護短期利用以外.Checked = True

                        ElseIf IDT = "介護予防小規模多機能型居宅介護(短期利用)" Then
                            .tgl介護予防小規模多機能型居宅介護短期利用.Checked = True

                        ElseIf IDT = "認知症対応型共同生活介護(短期利用以外)" Then
                            .tgl認知症対応型共同生活介護短期利用以外.Checked = True

                        ElseIf IDT = "認知症対応型共同生活介護(短期利用)" Then
                            .tgl認知症対応型共同生活介護短期利用.Checked = True

                        ElseIf IDT = "介護予防認知症対応型共同生活介護(短期利用以外)" Then
                            .tgl介護予防認知症対応型共同生活介護短期利用以外.Checked = True

                        ElseIf IDT = "介護予防認知症対応型共同生活介護(短期利用)" Then
                            .tgl介護予防認知症対応型共同生活介護短期利用.Checked = True

                        ElseIf IDT = "特定施設入居者生活介護(短期利用以外)" Then
                            .tgl特定施設入居者生活介護短期利用以外.Checked = True

                        ElseIf IDT = "特定施設入居者生活介護(短期利用)" Then
                            .tgl特定施設入居者生活介護短期利用.Checked = True

                        ElseIf IDT = "地域密着型特定施設入居者生活介護(短期利用以外)" Then
                            .tgl地域密着型特定施設入居者生活介護短期利用以外.Checked = True

                        ElseIf IDT = "地域密着型特定施設入居者生活介護(短期利用)" Then
                            .tgl地域密着型特定施設入居者生活介護短期利用.Checked = True

                        ElseIf IDT = "地域密着型介護老人福祉施設入所者生活介護" Then
                            .tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True

                        ElseIf IDT = "介護老人福祉施設" Then
                            .tgl介護老人福祉施設.Checked = True

                        ElseIf IDT = "介護老人保健施設" Then
                            .tgl介護老人保健施設.Checked = True

                        ElseIf IDT = "介護老人療養施設" Then
                            ' This is the last case of the first chain. The chain has no branch
                            ' for types such as 介護予防支援, 特定入所者介護 or 地域密着型通所介護, whose toggles are
                            ' checked only by the second chain below.
                            .tgl介護老人療養施設.Checked = True

                        End If

                        ' This runs before the type branch below sets the benefit radio. It
                        ' therefore reflects the value copied from the registration form above,
                        ' not the one the branch chooses.
                        If .rdb予防給付.Checked = True Then
                            ' With 予防給付 selected, the night-time toggle is disabled. The button
                            ' that normally reads 居宅介護支援 is relabelled 介護予防支援, so one control
                            ' serves both captions.
                            .tgl夜間対応型訪問介護.Enabled = False
                            .tgl居宅介護支援.Text = "介護予防支援"
                        Else
                            ' The Else branch restores both settings. Moving from a 予防給付 person to
                            ' a 介護給付 one therefore re-enables the night-time toggle and brings
                            ' back its original caption.
                            .tgl夜間対応型訪問介護.Enabled = True
                            .tgl居宅介護支援.Text = "居宅介護支援"
                        End If
                        ' Service-code tables are in a separate database from the person data, so
                        ' they use their own connection. As with CN, each Fill opens and closes
                        ' it.
                        Dim CNs As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")

                        ' Each branch below does the same steps. It checks the type's toggle,
                        ' loads that type's table from CNs ordered by サービスコード, binds it to
                        ' DataGridView1, sizes column 0 to its header, and sets the benefit-group
                        ' radio. A type that matches no branch leaves the grid bound to whatever
                        ' it showed before.
                        Dim タイプ As String = DT(num).Item("介護の種類").ToString
                        ' tgl訪問介護 is not set in this branch. The first chain has already checked
                        ' it for the same text.
                        If タイプ = "訪問介護" Then
                            .rdb介護給付.Checked = True
                            ' Only this branch calls 介護の種類() before loading its table. It also
                            ' sets the benefit radio before the load rather than after.
                            Call 介護の種類()
                            ' FDA and FDT are declared inside this branch, so their scope ends
                            ' with it. That is why the same names can be declared again later, as
                            ' in the 介護老人保健施設 branch.
                            Dim FDA As OleDb.OleDbDataAdapter
                            Dim FDT As DataTable
                            ' Every load selects the whole table ordered by サービスコード, so row 0 of
                            ' DataGridView1 holds the lowest code. That row is the one compared
                            ' with txtサービスコード after the loop.
                            FDA = New OleDb.OleDbDataAdapter("SELECT 訪問介護.* FROM 訪問介護 ORDER BY 訪問介護.サービスコード", CNs)
                            FDT = New DataTable
                            ' Fill on CNs opens the code database, reads the table and closes it
                            ' again. A missing table raises an error here, which stops the handler
                            ' before the picker closes.
                            FDA.Fill(FDT)
                            ' A new DataTable as DataSource replaces the grid's rows and columns,
                            ' so Columns(0) on the next line refers to the first column of this
                            ' table.
                            .DataGridView1.DataSource = FDT
                            ' Column 0 is the cell read back after the loop to decide whether
                            ' cmd入力 is enabled.
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                        ElseIf タイプ = "訪問入浴介護" Then
                            ' From here on, most branches check their own toggle, load and bind
                            ' the table, size column 0, and set the benefit radio last.
                            .tgl訪問入浴介護.Checked = True
                            Dim HDA As OleDb.OleDbDataAdapter
                            Dim HDT As DataTable
                            HDA = New OleDb.OleDbDataAdapter("SELECT 訪問入浴介護.* FROM 訪問入浴介護 ORDER BY 訪問入浴介護.サービスコード", CNs)
                            HDT = New DataTable
                            HDA.Fill(HDT)
                            .DataGridView1.DataSource = HDT
                            ' ColumnHeader sizing fits the column to its header text only, not to
                            ' the codes in its cells.
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "訪問看護" Then
                            .tgl訪問看護.Checked = True
                            Dim NDA As OleDb.OleDbDataAdapter
                            Dim NDT As DataTable
                            ' For the plain types, the table is named exactly like the care-type
                            ' text. The query spells the table the same way as the compared
                            ' string.
                            NDA = New OleDb.OleDbDataAdapter("SELECT 訪問看護.* FROM 訪問看護 ORDER BY 訪問看護.サービスコード", CNs)
                            NDT = New DataTable
                            NDA.Fill(NDT)
                            .DataGridView1.DataSource = NDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "訪問リハビリテーション" Then
                            .tgl訪問リハ.Checked = True
                            Dim RDA As OleDb.OleDbDataAdapter
                            Dim RDT As DataTable
                            RDA = New OleDb.OleDbDataAdapter("SELECT 訪問リハビリテーション.* FROM 訪問リハビリテーション ORDER BY 訪問リハビリテーション.サービスコード", CNs)
                            RDT = New DataTable
                            RDA.Fill(RDT)
                            .DataGridView1.DataSource = RDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "通所介護" Then
                            .tgl通所介護.Checked = True
                            Dim TDA As OleDb.OleDbDataAdapter
                            Dim TDT As DataTable
                            TDA = New OleDb.OleDbDataAdapter("SELECT 通所介護.* FROM 通所介護 ORDER BY 通所介護.サービスコード", CNs)
                            TDT = New DataTable
                            TDA.Fill(TDT)
                            .DataGridView1.DataSource = TDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "通所リハビリテーション" Then
                            .tgl通所リハ.Checked = True
                            Dim KDA As OleDb.OleDbDataAdapter
                            Dim KDT As DataTable
                            KDA = New OleDb.OleDbDataAdapter("SELECT 通所リハビリテーション.* FROM 通所リハビリテーション ORDER BY 通所リハビリテーション.サービスコード", CNs)
                            KDT = New DataTable
                            KDA.Fill(KDT)
                            .DataGridView1.DataSource = KDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "福祉用具貸与" Then
                            .tgl福祉用具貸与.Checked = True
                            Dim EDA As OleDb.OleDbDataAdapter
                            Dim EDT As DataTable
                            EDA = New OleDb.OleDbDataAdapter("SELECT 福祉用具貸与.* FROM 福祉用具貸与 ORDER BY 福祉用具貸与.サービスコード", CNs)
                            EDT = New DataTable
                            EDA.Fill(EDT)
                            .DataGridView1.DataSource = EDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "短期入所生活介護" Then
                            ' The billing month is compared as text, not as a date. This holds
                            ' only while every value has the form "H27.mm", with a two-digit month
                            ' and the same era prefix. "H27.04" to "H27.07" loads table (1).
                            ' "H27.08" and later, including "H28.01", load table (2). An empty
                            ' month, or one before "H27.04", passes neither test, and the grid
                            ' keeps the table it showed before.
                            If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                                ' In this branch the toggle is checked only inside each month
                                ' test. With a month that passes neither test, the branch changes
                                ' nothing itself. It sets no benefit radio in either case.
                                .tgl短期入所生活.Checked = True
                                Dim ADA As OleDb.OleDbDataAdapter
                                Dim ADT As DataTable
                                ' Square brackets are needed around the table name because it
                                ' contains parentheses.
                                ADA = New OleDb.OleDbDataAdapter("SELECT [短期入所生活介護(1)].* FROM [短期入所生活介護(1)] ORDER BY [短期入所生活介護(1)].サービスコード", CNs)
                                ADT = New DataTable
                                ADA.Fill(ADT)
                                .DataGridView1.DataSource = ADT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            ' This is a separate If, not ElseIf. For "H27.mm" text the two ranges
                            ' meet but do not overlap, so at most one table is loaded. If both
                            ' tests ever passed, table (2) would stay bound because it is bound
                            ' last.
                            If .cbo実施年月.Text >= "H27.08" Then
                                .tgl短期入所生活.Checked = True
                                Dim ZDA As OleDb.OleDbDataAdapter
                                Dim ZDT As DataTable
                                ZDA = New OleDb.OleDbDataAdapter("SELECT [短期入所生活介護(2)].* FROM [短期入所生活介護(2)] ORDER BY [短期入所生活介護(2)].サービスコード", CNs)
                                ZDT = New DataTable
                                ZDA.Fill(ZDT)
                                .DataGridView1.DataSource = ZDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                        ElseIf タイプ = "短期入所療養介護(介護老人保健施設)" Then
                            .tgl短期入所療養老健.Checked = True
                            Dim BDA As OleDb.OleDbDataAdapter
                            Dim BDT As DataTable
                            BDA = New OleDb.OleDbDataAdapter("SELECT [短期入所療養介護(老健)].* FROM [短期入所療養介護(老健)] ORDER BY [短期入所療養介護(老健)].サービスコード", CNs)
                            BDT = New DataTable
                            BDA.Fill(BDT)
                            .DataGridView1.DataSource = BDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "短期入所療養介護(医療施設等)" Then
                            ' This branch sets no benefit radio, so the group stays as it was
                            ' copied from the registration form earlier in this block.
                            .tgl短期入所療養医療.Checked = True
                            Dim IRA As OleDb.OleDbDataAdapter
                            Dim IRT As DataTable
                            IRA = New OleDb.OleDbDataAdapter("SELECT [短期入所療養介護(医療施設等)].* FROM [短期入所療養介護(医療施設等)] ORDER BY [短期入所療養介護(医療施設等)].サービスコード", CNs)
                            IRT = New DataTable
                            IRA.Fill(IRT)
                            .DataGridView1.DataSource = IRT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                        ElseIf タイプ = "居宅介護支援" Then
                            ' This checks the toggle whose caption the 予防給付 test above may have
                            ' changed to 介護予防支援.
                            .tgl居宅介護支援.Checked = True
                            Dim CDA As OleDb.OleDbDataAdapter
                            Dim CDT As DataTable
                            CDA = New OleDb.OleDbDataAdapter("SELECT 居宅介護支援.* FROM 居宅介護支援 ORDER BY 居宅介護支援.サービスコード", CNs)
                            CDT = New DataTable
                            CDA.Fill(CDT)
                            .DataGridView1.DataSource = CDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "居宅療養管理指導" Then
                            .tgl居宅療養管理指導.Checked = True
                            Dim JDA As OleDb.OleDbDataAdapter
                            Dim JDT As DataTable
                            JDA = New OleDb.OleDbDataAdapter("SELECT 居宅療養管理指導.* FROM 居宅療養管理指導 ORDER BY 居宅療養管理指導.サービスコード", CNs)
                            JDT = New DataTable
                            JDA.Fill(JDT)
                            .DataGridView1.DataSource = JDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "特定施設入居者生活介護(短期利用以外)" Then
                            ' Unlike 短期入所生活介護, here the toggle and the benefit radio are set
                            ' outside the month tests. Both therefore change even when no table is
                            ' loaded.
                            .tgl特定施設入居者生活介護短期利用以外.Checked = True
                            If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                                ' TDA and TDT are declared again in the next If. Each If block is
                                ' its own scope, so the two declarations do not clash.
                                Dim TDA As OleDb.OleDbDataAdapter
                                Dim TDT As DataTable
                                TDA = New OleDb.OleDbDataAdapter("SELECT [特定施設入居者生活介護(短期利用以外)(1)].* FROM [特定施設入居者生活介護(短期利用以外)(1)] ORDER BY [特定施設入居者生活介護(短期利用以外)(1)].サービスコード", CNs)
                                TDT = New DataTable
                                TDA.Fill(TDT)
                                .DataGridView1.DataSource = TDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            If .cbo実施年月.Text >= "H27.08" Then
                                Dim TDA As OleDb.OleDbDataAdapter
                                Dim TDT As DataTable
                                TDA = New OleDb.OleDbDataAdapter("SELECT [特定施設入居者生活介護(短期利用以外)(2)].* FROM [特定施設入居者生活介護(短期利用以外)(2)] ORDER BY [特定施設入居者生活介護(短期利用以外)(2)].サービスコード", CNs)
                                TDT = New DataTable
                                TDA.Fill(TDT)
                                .DataGridView1.DataSource = TDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "介護老人福祉施設" Then
                            .tgl介護老人福祉施設.Checked = True

                            ' With an empty month both tests fail. The grid then keeps its
                            ' previous table, while the toggle above and the 介護給付 radio below are
                            ' still set.
                            If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                                Dim EDA As OleDb.OleDbDataAdapter
                                Dim EDT As DataTable
                                EDA = New OleDb.OleDbDataAdapter("SELECT [介護老人福祉施設(1)].* FROM [介護老人福祉施設(1)] ORDER BY [介護老人福祉施設(1)].サービスコード", CNs)
                                EDT = New DataTable
                                EDA.Fill(EDT)
                                .DataGridView1.DataSource = EDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                            End If

                            If .cbo実施年月.Text >= "H27.08" Then
                                Dim CDA As OleDb.OleDbDataAdapter
                                Dim CDT As DataTable
                                CDA = New OleDb.OleDbDataAdapter("SELECT [介護老人福祉施設(2)].* FROM [介護老人福祉施設(2)] ORDER BY [介護老人福祉施設(2)].サービスコード", CNs)
                                CDT = New DataTable
                                CDA.Fill(CDT)
                                .DataGridView1.DataSource = CDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                            End If

                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "介護老人保健施設" Then
                            ' This is a single table with no split by billing month, so the month
                            ' text plays no part here.
                            .tgl介護老人保健施設.Checked = True
                            Dim FDA As OleDb.OleDbDataAdapter
                            Dim FDT As DataTable
                            FDA = New OleDb.OleDbDataAdapter("SELECT 介護老人保健施設.* FROM 介護老人保健施設 ORDER BY 介護老人保健施設.サービスコード", CNs)
                            FDT = New DataTable
                            FDA.Fill(FDT)
                            .DataGridView1.DataSource = FDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "介護老人療養施設" Then
                            .tgl介護老人療養施設.Checked = True
                            Dim GDA As OleDb.OleDbDataAdapter
                            Dim GDT As DataTable
                            GDA = New OleDb.OleDbDataAdapter("SELECT 介護老人療養施設.* FROM 介護老人療養施設 ORDER BY 介護老人療養施設.サービスコード", CNs)
                            GDT = New DataTable
                            GDA.Fill(GDT)
                            .DataGridView1.DataSource = GDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "特定入所者介護" Then
                            ' Type text and table name differ here: 特定入所者介護 reads 特定入所者介護介護サービス.
                            ' The table name cannot simply be derived from the type.
                            .tgl特定入所者介護.Checked = True
                            Dim KDA As OleDb.OleDbDataAdapter
                            Dim KDT As DataTable
                            KDA = New OleDb.OleDbDataAdapter("SELECT 特定入所者介護介護サービス.* FROM 特定入所者介護介護サービス ORDER BY 特定入所者介護介護サービス.サービスコード", CNs)
                            KDT = New DataTable
                            KDA.Fill(KDT)
                            .DataGridView1.DataSource = KDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb介護給付.Checked = True
                        ElseIf タイプ = "介護予防訪問介護" Then
                            ' Each branch from here through 特定入所者介護予防 ends by selecting the 予防給付
                            ' radio. The 予防給付 caption test above has already run by then, with the
                            ' value copied from the registration form.
                            .tgl介護予防訪問介護.Checked = True
                            Dim LDA As OleDb.OleDbDataAdapter
                            Dim LDT As DataTable
                            LDA = New OleDb.OleDbDataAdapter("SELECT 介護予防訪問介護.* FROM 介護予防訪問介護 ORDER BY 介護予防訪問介護.サービスコード", CNs)
                            LDT = New DataTable
                            LDA.Fill(LDT)
                            .DataGridView1.DataSource = LDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防訪問入浴介護" Then
                            .tgl介護予防訪問入浴介護.Checked = True
                            Dim EEA As OleDb.OleDbDataAdapter
                            Dim EET As DataTable
                            EEA = New OleDb.OleDbDataAdapter("SELECT 介護予防訪問入浴介護.* FROM 介護予防訪問入浴介護 ORDER BY 介護予防訪問入浴介護.サービスコード", CNs)
                            EET = New DataTable
                            EEA.Fill(EET)
                            .DataGridView1.DataSource = EET
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防訪問看護" Then
                            .tgl介護予防訪問看護.Checked = True
                            Dim OOA As OleDb.OleDbDataAdapter
                            Dim OOT As DataTable
                            OOA = New OleDb.OleDbDataAdapter("SELECT 介護予防訪問看護.* FROM 介護予防訪問看護 ORDER BY 介護予防訪問看護.サービスコード", CNs)
                            OOT = New DataTable
                            OOA.Fill(OOT)
                            .DataGridView1.DataSource = OOT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防訪問リハビリテーション" Then
                            .tgl介護予防訪問リハ.Checked = True
                            Dim PPA As OleDb.OleDbDataAdapter
                            Dim PPT As DataTable
                            PPA = New OleDb.OleDbDataAdapter("SELECT 介護予防訪問リハビリテーション.* FROM 介護予防訪問リハビリテーション ORDER BY 介護予防訪問リハビリテーション.サービスコード", CNs)
                            PPT = New DataTable
                            PPA.Fill(PPT)
                            .DataGridView1.DataSource = PPT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防通所介護" Then
                            .tgl介護予防通所介護.Checked = True
                            Dim QQA As OleDb.OleDbDataAdapter
                            Dim QQT As DataTable
                            QQA = New OleDb.OleDbDataAdapter("SELECT 介護予防通所介護.* FROM 介護予防通所介護 ORDER BY 介護予防通所介護.サービスコード", CNs)
                            QQT = New DataTable
                            QQA.Fill(QQT)
                            .DataGridView1.DataSource = QQT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防介護予防通所リハビリテーション" Then
                            .tgl介護予防通所リハ.Checked = True
                            Dim WWA As OleDb.OleDbDataAdapter
                            Dim WWT As DataTable
                            WWA = New OleDb.OleDbDataAdapter("SELECT 介護予防介護予防通所リハビリテーション.* FROM 介護予防介護予防通所リハビリテーション ORDER BY 介護予防介護予防通所リハビリテーション.サービスコード", CNs)
                            WWT = New DataTable
                            WWA.Fill(WWT)
                            .DataGridView1.DataSource = WWT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防福祉用具貸与" Then
                            .tgl介護予防福祉用具貸与.Checked = True
                            Dim RRA As OleDb.OleDbDataAdapter
                            Dim RRT As DataTable
                            RRA = New OleDb.OleDbDataAdapter("SELECT 介護予防福祉用具貸与.* FROM 介護予防福祉用具貸与 ORDER BY 介護予防福祉用具貸与.サービスコード", CNs)
                            RRT = New DataTable
                            RRA.Fill(RRT)
                            .DataGridView1.DataSource = RRT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防短期入所生活介護" Then
                            .tgl介護予防短期入所生活介護.Checked = True
                            If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                                Dim TDA As OleDb.OleDbDataAdapter
                                Dim TDT As DataTable
                                TDA = New OleDb.OleDbDataAdapter("SELECT [介護予防短期入所生活介護(1)].* FROM [介護予防短期入所生活介護(1)] ORDER BY [介護予防短期入所生活介護(1)].サービスコード", CNs)
                                TDT = New DataTable
                                TDA.Fill(TDT)
                                .DataGridView1.DataSource = TDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            If .cbo実施年月.Text >= "H27.08" Then
                                Dim TDA As OleDb.OleDbDataAdapter
                                Dim TDT As DataTable
                                TDA = New OleDb.OleDbDataAdapter("SELECT [介護予防短期入所生活介護(2)].* FROM [介護予防短期入所生活介護(2)] ORDER BY [介護予防短期入所生活介護(2)].サービスコード", CNs)
                                TDT = New DataTable
                                TDA.Fill(TDT)
                                .DataGridView1.DataSource = TDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防短期入所療養介護(介護老人保健施設)" Then
                            .tgl介護予防短期入所療養老健.Checked = True
                            Dim UDA As OleDb.OleDbDataAdapter
                            Dim UDT As DataTable
                            UDA = New OleDb.OleDbDataAdapter("SELECT [介護予防短期入所療養介護(老健)].* FROM [介護予防短期入所療養介護(老健)] ORDER BY [介護予防短期入所療養介護(老健)].サービスコード", CNs)
                            UDT = New DataTable
                            UDA.Fill(UDT)
                            .DataGridView1.DataSource = UDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防短期入所療養介護(医療施設等)" Then
                            .tgl介護予防短期入所療養医療施設.Checked = True
                            Dim VDA As OleDb.OleDbDataAdapter
                            Dim VDT As DataTable
                            VDA = New OleDb.OleDbDataAdapter("SELECT [介護予防短期入所療養介護(医療施設等)].* FROM [介護予防短期入所療養介護(医療施設等)] ORDER BY [介護予防短期入所療養介護(医療施設等)].サービスコード", CNs)
                            VDT = New DataTable
                            VDA.Fill(VDT)
                            .DataGridView1.DataSource = VDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防支援" Then
                            ' tgl介護予防支援 is a separate control from tgl居宅介護支援. Only the caption of
                            ' tgl居宅介護支援 switches to 介護予防支援 above.
                            .tgl介護予防支援.Checked = True
                            Dim MDA As OleDb.OleDbDataAdapter
                            Dim MDT As DataTable
                            MDA = New OleDb.OleDbDataAdapter("SELECT 介護予防支援.* FROM 介護予防支援 ORDER BY 介護予防支援.サービスコード", CNs)
                            MDT = New DataTable
                            MDA.Fill(MDT)
                            .DataGridView1.DataSource = MDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防居宅療養管理指導" Then
                            .tgl介護予防療養管理指導.Checked = True
                            Dim XDA As OleDb.OleDbDataAdapter
                            Dim XDT As DataTable
                            XDA = New OleDb.OleDbDataAdapter("SELECT 介護予防居宅療養管理指導.* FROM 介護予防居宅療養管理指導 ORDER BY 介護予防居宅療養管理指導.サービスコード", CNs)
                            XDT = New DataTable
                            XDA.Fill(XDT)
                            .DataGridView1.DataSource = XDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防特定施設入居者生活介護" Then
                            .tgl介護予防特定施設入居者生活介護.Checked = True
                            Dim YDA As OleDb.OleDbDataAdapter
                            Dim YDT As DataTable
                            YDA = New OleDb.OleDbDataAdapter("SELECT 介護予防特定施設入居者生活介護.* FROM 介護予防特定施設入居者生活介護 ORDER BY 介護予防特定施設入居者生活介護.サービスコード", CNs)
                            YDT = New DataTable
                            YDA.Fill(YDT)
                            .DataGridView1.DataSource = YDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "特定入所者介護予防" Then
                            .tgl特定入所者介護予防.Checked = True
                            ' The month split is the same as in the other split branches. The
                            ' toggle is set first, and the 予防給付 radio is set last whatever the
                            ' month.
                            If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                                Dim TDA As OleDb.OleDbDataAdapter
                                Dim TDT As DataTable
                                TDA = New OleDb.OleDbDataAdapter("SELECT [特定入所者介護予防サービス(1)].* FROM [特定入所者介護予防サービス(1)] ORDER BY [特定入所者介護予防サービス(1)].サービスコード", CNs)
                                TDT = New DataTable
                                TDA.Fill(TDT)
                                .DataGridView1.DataSource = TDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            If .cbo実施年月.Text >= "H27.08" Then
                                Dim ZDA As OleDb.OleDbDataAdapter
                                Dim ZDT As DataTable
                                ZDA = New OleDb.OleDbDataAdapter("SELECT [特定入所者介護予防サービス(2)].* FROM [特定入所者介護予防サービス(2)] ORDER BY [特定入所者介護予防サービス(2)].サービスコード", CNs)
                                ZDT = New DataTable
                                ZDA.Fill(ZDT)
                                .DataGridView1.DataSource = ZDT
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "定期巡回・随時対応型訪問介護 訪問看護" Then
                            ' The compared type text has a full-width middle dot and a space
                            ' before 訪問看護, while the table name stops at 訪問介護. Both strings must
                            ' match exactly.
                            .tgl定期巡回随時対応訪問介護訪問看護.Checked = True
                            Dim WDA As OleDb.OleDbDataAdapter
                            Dim WDT As DataTable
                            WDA = New OleDb.OleDbDataAdapter("SELECT [定期巡回・随時対応型訪問介護].* FROM [定期巡回・随時対応型訪問介護] ORDER BY [定期巡回・随時対応型訪問介護].サービスコード", CNs)
                            WDT = New DataTable
                            WDA.Fill(WDT)
                            .DataGridView1.DataSource = WDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            ' rdb地域密着型 is a third benefit group beside 介護給付 and 予防給付. The branches
                            ' from here on select it, except the two 介護予防認知症対応型共同生活介護 cases, which
                            ' select 予防給付.
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "夜間対応型訪問介護" Then
                            ' Checked can be set on a disabled toggle, so this one is checked even
                            ' if the 予防給付 test above has disabled it.
                            .tgl夜間対応型訪問介護.Checked = True
                            Dim RDA As OleDb.OleDbDataAdapter
                            Dim RDT As DataTable
                            RDA = New OleDb.OleDbDataAdapter("SELECT 夜間対応型訪問介護.* FROM 夜間対応型訪問介護 ORDER BY 夜間対応型訪問介護.サービスコード", CNs)
                            RDT = New DataTable
                            RDA.Fill(RDT)
                            .DataGridView1.DataSource = RDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "認知症対応型通所介護" Then
                            .tgl認知症対応型通所介護.Checked = True
                            Dim TDA As OleDb.OleDbDataAdapter
                            Dim TDT As DataTable
                            TDA = New OleDb.OleDbDataAdapter("SELECT 認知症対応型通所介護.* FROM 認知症対応型通所介護 ORDER BY 認知症対応型通所介護.サービスコード", CNs)
                            TDT = New DataTable
                            TDA.Fill(TDT)
                            .DataGridView1.DataSource = TDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "小規模多機能型居宅介護(短期利用以外)" Then
                            .tgl小規模多機能型居宅介護短期利用以外.Checked = True
                            Dim YDA As OleDb.OleDbDataAdapter
                            Dim YDT As DataTable
                            YDA = New OleDb.OleDbDataAdapter("SELECT [小規模多機能型居宅介護(短期利用以外)].* FROM [小規模多機能型居宅介護(短期利用以外)] ORDER BY [小規模多機能型居宅介護(短期利用以外)].サービスコード", CNs)
                            YDT = New DataTable
                            YDA.Fill(YDT)
                            .DataGridView1.DataSource = YDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "小規模多機能型居宅介護(短期利用)" Then
                            .tgl小規模多機能型居宅介護短期利用.Checked = True
                            Dim GDA As OleDb.OleDbDataAdapter
                            Dim GDT As DataTable
                            GDA = New OleDb.OleDbDataAdapter("SELECT [小規模多機能型居宅介護(短期利用)].* FROM [小規模多機能型居宅介護(短期利用)] ORDER BY [小規模多機能型居宅介護(短期利用)].サービスコード", CNs)
                            GDT = New DataTable
                            GDA.Fill(GDT)
                            .DataGridView1.DataSource = GDT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "認知症対応型共同生活介護(短期利用以外)" Then
                            .tgl認知症対応型共同生活介護短期利用以外.Checked = True
                            Dim NNA As OleDb.OleDbDataAdapter
                            Dim NNT As DataTable
                            NNA = New OleDb.OleDbDataAdapter("SELECT [認知症対応型共同生活介護(短期利用以外)].* FROM [認知症対応型共同生活介護(短期利用以外)] ORDER BY [認知症対応型共同生活介護(短期利用以外)].サービスコード", CNs)
                            NNT = New DataTable
                            NNA.Fill(NNT)
                            .DataGridView1.DataSource = NNT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "認知症対応型共同生活介護(短期利用)" Then
                            .tgl認知症対応型共同生活介護短期利用.Checked = True
                            Dim HHA As OleDb.OleDbDataAdapter
                            Dim HHT As DataTable
                            HHA = New OleDb.OleDbDataAdapter("SELECT [認知症対応型共同生活介護(短期利用)].* FROM [認知症対応型共同生活介護(短期利用)] ORDER BY [認知症対応型共同生活介護(短期利用)].サービスコード", CNs)
                            HHT = New DataTable
                            HHA.Fill(HHT)
                            .DataGridView1.DataSource = HHT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "地域密着型特定施設入居者生活介護(短期利用以外)" Then
                            .tgl地域密着型特定施設入居者生活介護短期利用以外.Checked = True
                            Dim QQA As OleDb.OleDbDataAdapter
                            Dim QQT As DataTable
                            QQA = New OleDb.OleDbDataAdapter("SELECT [地域密着型特定施設入居者生活介護(短期利用以外)].* FROM [地域密着型特定施設入居者生活介護(短期利用以外)] ORDER BY [地域密着型特定施設入居者生活介護(短期利用以外)].サービスコード", CNs)
                            QQT = New DataTable
                            QQA.Fill(QQT)
                            .DataGridView1.DataSource = QQT
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "地域密着型特定施設入居者生活介護(短期利用)" Then
                            .tgl地域密着型特定施設入居者生活介護短期利用.Checked = True
                            Dim SSA As OleDb.OleDbDataAdapter
                            Dim SSD As DataTable
                            SSA = New OleDb.OleDbDataAdapter("SELECT [地域密着型特定施設入居者生活介護(短期利用)].* FROM [地域密着型特定施設入居者生活介護(短期利用)] ORDER BY [地域密着型特定施設入居者生活介護(短期利用)].サービスコード", CNs)
                            SSD = New DataTable
                            SSA.Fill(SSD)
                            .DataGridView1.DataSource = SSD
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "地域密着型介護老人福祉施設入所者生活介護" Then
                            .tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True
                            ' This is the month split again. The adapter names differ from the
                            ' other split branches, but the steps are the same.
                            If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                                Dim AAA As OleDb.OleDbDataAdapter
                                Dim SDD As DataTable
                                AAA = New OleDb.OleDbDataAdapter("SELECT [地域密着型介護老人福祉施設(1)].* FROM [地域密着型介護老人福祉施設(1)] ORDER BY [地域密着型介護老人福祉施設(1)].サービスコード", CNs)
                                SDD = New DataTable
                                AAA.Fill(SDD)
                                .DataGridView1.DataSource = SDD
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If

                            If .cbo実施年月.Text >= "H27.08" Then
                                Dim DFA As OleDb.OleDbDataAdapter
                                Dim DFD As DataTable
                                DFA = New OleDb.OleDbDataAdapter("SELECT [地域密着型介護老人福祉施設(2)].* FROM [地域密着型介護老人福祉施設(2)] ORDER BY [地域密着型介護老人福祉施設(2)].サービスコード", CNs)
                                DFD = New DataTable
                                DFA.Fill(DFD)
                                .DataGridView1.DataSource = DFD
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "複合型サービス(短期利用以外)" Then
                            .tgl複合型サービス短期利用以外.Checked = True
                            Dim TTA As OleDb.OleDbDataAdapter
                            Dim ttt As DataTable
                            TTA = New OleDb.OleDbDataAdapter("SELECT [複合型サービス(短期利用以外)].* FROM [複合型サービス(短期利用以外)] ORDER BY [複合型サービス(短期利用以外)].サービスコード", CNs)
                            ttt = New DataTable
                            TTA.Fill(ttt)
                            .DataGridView1.DataSource = ttt
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "複合型サービス(短期利用)" Then
                            .tgl複合型サービス短期利用以外.Checked = True
                            Dim dta As OleDb.OleDbDataAdapter
                            Dim dtt As DataTable
                            dta = New OleDb.OleDbDataAdapter("SELECT [複合型サービス(短期利用)].* FROM [複合型サービス(短期利用)] ORDER BY [複合型サービス(短期利用)].サービスコード", CNs)
                            dtt = New DataTable
                            dta.Fill(dtt)
                            .DataGridView1.DataSource = dtt
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "地域密着型通所介護" Then
                            .tgl地域密着型通所介護.Checked = True
                            Dim XXA As OleDb.OleDbDataAdapter
                            Dim XXD As DataTable
                            XXA = New OleDb.OleDbDataAdapter("SELECT 地域密着型通所介護.* FROM 地域密着型通所介護 ORDER BY 地域密着型通所介護.サービスコード", CNs)
                            XXD = New DataTable
                            XXA.Fill(XXD)
                            .DataGridView1.DataSource = XXD
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "介護予防認知症対応型通所介護" Then
                            .tgl介護予防認知症対応型通所介護.Checked = True
                            Dim AQQA As OleDb.OleDbDataAdapter
                            Dim AQQD As DataTable
                            AQQA = New OleDb.OleDbDataAdapter("SELECT 介護予防認知症対応型通所介護.* FROM 介護予防認知症対応型通所介護 ORDER BY 介護予防認知症対応型通所介護.サービスコード", CNs)
                            AQQD = New DataTable
                            AQQA.Fill(AQQD)
                            .DataGridView1.DataSource = AQQD
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "介護予防小規模多機能型居宅介護(短期利用以外)" Then
                            .tgl小規模多機能型居宅介護短期利用以外.Checked = True
                            Dim BQQA As OleDb.OleDbDataAdapter
                            Dim BQQD As DataTable
                            BQQA = New OleDb.OleDbDataAdapter("SELECT [介護予防小規模多機能型居宅介護(短期利用以外)].* FROM [介護予防小規模多機能型居宅介護(短期利用以外)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用以外)].サービスコード", CNs)
                            BQQD = New DataTable
                            BQQA.Fill(BQQD)
                            .DataGridView1.DataSource = BQQD
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "介護予防小規模多機能型居宅介護(短期利用)" Then
                            .tgl介護予防小規模多機能型居宅介護短期利用.Checked = True
                            Dim CQQA As OleDb.OleDbDataAdapter
                            Dim CQQD As DataTable
                            CQQA = New OleDb.OleDbDataAdapter("SELECT [介護予防小規模多機能型居宅介護(短期利用)].* FROM [介護予防小規模多機能型居宅介護(短期利用)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用)].サービスコード", CNs)
                            CQQD = New DataTable
                            CQQA.Fill(CQQD)
                            .DataGridView1.DataSource = CQQD
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb地域密着型.Checked = True
                        ElseIf タイプ = "介護予防認知症対応型共同生活介護(短期利用以外)" Then
                            .tgl認知症対応型共同生活介護短期利用以外.Checked = True
                            Dim DQQA As OleDb.OleDbDataAdapter
                            Dim DQQD As DataTable
                            DQQA = New OleDb.OleDbDataAdapter("SELECT [介護予防認知症対応型共同生活介護(短期利用以外)].* FROM [介護予防認知症対応型共同生活介護(短期利用以外)] ORDER BY [介護予防認知症対応型共同生活介護(短期利用以外)].サービスコード", CNs)
                            DQQD = New DataTable
                            DQQA.Fill(DQQD)
                            .DataGridView1.DataSource = DQQD
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "介護予防認知症対応型共同生活介護(短期利用)" Then
                            .tgl認知症対応型共同生活介護短期利用.Checked = True
                            Dim EQQA As OleDb.OleDbDataAdapter
                            Dim EQQD As DataTable
                            EQQA = New OleDb.OleDbDataAdapter("SELECT [介護予防認知症対応型共同生活介護(短期利用)].* FROM [介護予防認知症対応型共同生活介護(短期利用)] ORDER BY [介護予防認知症対応型共同生活介護(短期利用)].サービスコード", CNs)
                            EQQD = New DataTable
                            EQQA.Fill(EQQD)
                            .DataGridView1.DataSource = EQQD
                            .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            .rdb予防給付.Checked = True
                        ElseIf タイプ = "特定入所者介護(地域密着型)" Then
                            ' This is the last branch. A type that matches none of them keeps the
                            ' grid's previous table and the benefit radio copied from the
                            ' registration form.
                            .tgl特定入所者介護地域密着型.Checked = True
                            If .cbo実施年月.Text >= "H27.04" And .cbo実施年月.Text <= "H27.07" Then
                                Dim FQQA As OleDb.OleDbDataAdapter
                                Dim FQQD As DataTable
                                FQQA = New OleDb.OleDbDataAdapter("SELECT [特定入所者介護(地域密着型)(1)].* FROM [特定入所者介護(地域密着型)(1)] ORDER BY [特定入所者介護(地域密着型)(1)].サービスコード", CNs)
                                FQQD = New DataTable
                                FQQA.Fill(FQQD)
                                .DataGridView1.DataSource = FQQD
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                            End If
                            If .cbo実施年月.Text >= "H27.08" Then
                                Dim GQQA As OleDb.OleDbDataAdapter
                                Dim GQQD As DataTable
                                GQQA = New OleDb.OleDbDataAdapter("SELECT [特定入所者介護(地域密着型)(2)].* FROM [特定入所者介護(地域密着型)(2)] ORDER BY [特定入所者介護(地域密着型)(2)].サービスコード", CNs)
                                GQQD = New DataTable
                                GQQA.Fill(GQQD)
                                .DataGridView1.DataSource = GQQD
                                .DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

                            End If
                            .rdb地域密着型.Checked = True
                        End If

                    End With
                End If
            Next

            ' These run once after the loop, whether or not a name matched. By then DataGridView1
            ' and the person fields are already set.
            Call 提供表示()
            ' The four calls take no arguments and always run in this fixed order, once per click,
            ' whether or not a name matched.
            Call 公費給付表示()
            Call 緊急時施設治療()
            Call 特定診療()
            提供サービス_実績フォロー.回数.Text = ""
            提供サービス_実績フォロー.時間帯1.Text = ""
            提供サービス_実績フォロー.時間帯2.Text = ""
            ' The time-band boxes are enabled only for service codes whose text starts with "1" or
            ' "7". Like "1*" matches any text that begins with 1, including "1" alone.
            If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "7*" Then
                提供サービス_実績フォロー.時間帯1.Enabled = True
                提供サービス_実績フォロー.時間帯2.Enabled = True
            Else
                提供サービス_実績フォロー.時間帯1.Enabled = False
                提供サービス_実績フォロー.時間帯2.Enabled = False
            End If
            ' Input is enabled only when the first row of the loaded service table has the same
            ' first cell as the current service-code text.
            If 提供サービス_実績フォロー.DataGridView1.Rows(0).Cells(0).Value = 提供サービス_実績フォロー.txtサービスコード.Text Then
                提供サービス_実績フォロー.cmd入力.Enabled = True
            Else
                提供サービス_実績フォロー.cmd入力.Enabled = False
            End If

            ' The last record of DataGridView2 is copied back into the input boxes: cell 2 is its
            ' service code and cell 4 its count.
            If 提供サービス_実績フォロー.DataGridView2.Rows.Count > 0 Then
                ' cp is the grid row read back below. With a single row, Count - 2 is -1, and
                ' Math.Max raises it to 0, so that one row is read.
                Dim cp As Integer
                ' Count - 2 is the second-to-last grid row, so with 5 rows this reads index 3.
                ' When the grid's last row is the blank new-entry row, this is the last filled
                ' record.
                cp = Math.Max(提供サービス_実績フォロー.DataGridView2.Rows.Count - 2, 0)
                提供サービス_実績フォロー.txtサービスコード.Text = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(cp).Cells(2).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(cp).Cells(2).Value)
                提供サービス_実績フォロー.回数.Text = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(cp).Cells(4).Value), "", 提供サービス_実績フォロー.DataGridView2.Rows(cp).Cells(4).Value)
                ' Times are restored only for codes starting with "1" or "6". Cell 0 holds a start
                ' and an end time, and the first and last five characters are taken. A cell such
                ' as "09:00～10:30" gives "09:00" and "10:30".
                If 提供サービス_実績フォロー.txtサービスコード.Text Like "1*" Or 提供サービス_実績フォロー.txtサービスコード.Text Like "6*" Then
                    提供サービス_実績フォロー.時間帯1.Text = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(cp).Cells(0).Value), "", Microsoft.VisualBasic.Left(提供サービス_実績フォロー.DataGridView2.Rows(cp).Cells(0).Value, 5))
                    提供サービス_実績フォロー.時間帯2.Text = IIf(IsDBNull(提供サービス_実績フォロー.DataGridView2.Rows(cp).Cells(0).Value), "", Microsoft.VisualBasic.Right(提供サービス_実績フォロー.DataGridView2.Rows(cp).Cells(0).Value, 5))
                End If
            End If
        End If

        ' The report form gets only the reading, name, benefit radio and care type, and no
        ' navigator is stepped for it.
        If 帳票抽出.Visible = True Then
            ' This is the third independent scan of DT by name. A name found in no row leaves the
            ' report form as it was, apart from the picker closing.
            For num = 0 To DT.Rows.Count - 1
                If ListBox1.GetItemText(ListBox1.SelectedItem) = DT(num).Item("氏名") Then
                    With 帳票抽出
                        .よみ.Text = DT(num).Item("よみ").ToString
                        .氏名.Text = DT(num).Item("氏名").ToString
                        ' The benefit radio changes only when this text is exactly "予防給付" or
                        ' "介護給付". Any other text leaves both radios as they were.
                        If DT(num).Item("氏名").ToString = "予防給付" Then
                            .rdb予防給付.Checked = True
                        End If
                        If DT(num).Item("氏名").ToString = "介護給付" Then
                            .rdb介護給付.Checked = True
                        End If
                        ' IDA and IDT hold an adapter and a DataTable here again, unlike the
                        ' String IDT used in the service-record block.
                        Dim IDA As OleDb.OleDbDataAdapter
                        Dim IDT As DataTable
                        ' As on the registration form, the care type here comes from the provider
                        ' table rather than 共通項目.
                        IDA = New OleDb.OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号=?", CN)
                        ' The binding is the same as in the other provider query: one positional ?
                        ' with the matched row's 整理番号.
                        IDA.SelectCommand.Parameters.AddWithValue("整理番号", DT(num).Item("整理番号"))
                        IDT = New DataTable
                        IDA.Fill(IDT)
                        ' With no provider row, the care-type combo keeps its current text, and
                        ' the month drop-down below still opens.
                        If IDT.Rows.Count > 0 Then
                            .cbo介護の種類.Text = IDT(0).Item("介護の種類").ToString
                        End If
                        ' Opening the month drop-down leaves the report form waiting for the user
                        ' to choose a billing month.
                        .cbo実施年月.DroppedDown = True
                    End With
                End If
            Next
        End If

        ' For the registration form this runs last, after the navigator has been stepped and the
        ' fields above filled.
        If 利用者登録.Visible = True Then
            ' 利用者表示 runs once, after the report-form block, and only when the registration form is
            ' visible. It takes no arguments.
            Call 利用者表示()
        End If

        ' The picker closes even when no target form was visible or no name matched.
        Me.Close()

    End Sub

End Class
