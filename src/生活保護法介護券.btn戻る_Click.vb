' When the back button is clicked, saves the care-voucher public-expense settings on this form
' into the 公費給付 table and then closes the form. The handler checks two other forms independently:
' when 利用者登録 is visible it works on rows keyed by 整理番号, and when 提供サービス_実績フォロー is visible it works
' on rows keyed by 整理番号 plus 実施年月. In each case a lookup picks the path: no matching row means a
' new typed-dataset row is built from the controls and pushed through 公費給付TableAdapter, while an
' existing row is rewritten by hand-built UPDATE statements on a separate connection. Every path
' reads the same sixteen service check boxes, the 有/無 control pairs and the 本人負担額 boxes, and
' encodes them the same way.
Partial Public Class 生活保護法介護券
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both Visible checks run one after the other, so if both other forms are showing, both saves
    ''' happen in the same click. The form closes only when neither insert path reaches its Exit
    ''' Sub. An UPDATE failure shows a message but still falls through to Me.Close at the end.
    ''' </summary>
    Private Sub btn戻る_Click(sender As Object, e As EventArgs) Handles btn戻る.Click

        ' This connection serves only the two lookups that choose between insert and update. The
        ' UPDATE paths open their own connections with the same string, so moving the database
        ' file means editing all three strings.
        Dim con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' Because the connection is already open, each Fill below leaves it open afterwards. Fill
        ' only opens and closes a connection itself when it finds the connection closed.
        con.Open()
        ' This branch handles a voucher edited from the registration form, and here a record is
        ' found by 整理番号 alone, with no month involved.
        If 利用者登録.Visible = True Then
            ' Val keeps only the leading numeric part of the box, so "12" and "12abc" both query
            ' 整理番号=12, and an empty box queries 整理番号=0. The number is spliced into the SQL text
            ' without quotes.
            Dim ad As New OleDb.OleDbDataAdapter("SELECT 公費給付.* " & _
                                                "FROM 公費給付 " & _
                                                "WHERE 公費給付.整理番号=" & Val(整理番号.Text), con)
            ' This table exists only for the existence test. The typed dataset used for inserting
            ' is a different object and is not filled from here.
            Dim dt As New DataTable
            ' Fill runs the SELECT and loads every matching row. Only the row count is used
            ' afterwards; the column values are never read.
            ad.Fill(dt)

            ' Zero rows means there is no 公費給付 record for this number yet, so a new row is
            ' inserted. One or more rows sends control to the UPDATE path, which rewrites every
            ' row carrying that 整理番号.
            If dt.Rows.Count = 0 Then
                ' Inside this With block, names starting with a dot resolve to this form's
                ' controls. The CheckBox names written without a dot reach the same form members.
                With Me
                    ' New公費給付Row only creates a detached row carrying the table's schema. Nothing
                    ' is in the table or the database until Add公費給付Row and Update run below.
                    Dim dr As 介護給付費請求業務_H27FYTrialDataSet.公費給付Row = .介護給付費請求業務_H27FYTrialDataSet.公費給付.New公費給付Row

                    ' Any exception raised here goes to the Catch, which ends the whole handler.
                    ' That covers a column setter rejecting a value, the Add, and the database
                    ' Update.
                    Try
                        ' The row's 整理番号 is this form's box, set from 利用者登録 and used in the lookup above.
                        dr.整理番号 = .整理番号.Text
                        ' Assigned straight from the text box, so the row receives exactly what
                        ' was typed, including an empty string.
                        dr.介護券公費負担者番号 = .txt公費負担者番号.Text      '--介護券公費負担者番号

                        ' Each of the sixteen service flags is stored as 1 when its box is ticked
                        ' and 0 otherwise. CheckBox1 to CheckBox16 map to the columns in the fixed
                        ' order used here, and the other three save paths rely on the same
                        ' mapping, so renumbering a box means changing every path.
                        dr.訪問介護 = IIf(CheckBox1.Checked = True, 1, 0)
                        dr.訪問入浴介護 = IIf(CheckBox2.Checked = True, 1, 0)
                        dr.福祉用具貸与 = IIf(CheckBox3.Checked = True, 1, 0)
                        dr.訪問リハ = IIf(CheckBox4.Checked = True, 1, 0)
                        dr.訪問看護 = IIf(CheckBox5.Checked = True, 1, 0)
                        dr.通所介護 = IIf(CheckBox6.Checked = True, 1, 0)
                        dr.通所リハ = IIf(CheckBox7.Checked = True, 1, 0)
                        dr.居宅療養管理指導 = IIf(CheckBox8.Checked = True, 1, 0)
                        dr.短期入所生活介護 = IIf(CheckBox9.Checked = True, 1, 0)
                        dr.短期入所療養介護 = IIf(CheckBox10.Checked = True, 1, 0)
                        ' The dataset column name is used as written. Renaming it means changing
                        ' the schema and all four save paths together.
                        dr.痴呆対応型共同生活介護 = IIf(CheckBox11.Checked = True, 1, 0)
                        dr.特定施設入所者生活介護 = IIf(CheckBox12.Checked = True, 1, 0)
                        dr.介護老人福祉施設 = IIf(CheckBox13.Checked = True, 1, 0)
                        ' CheckBox14's flag column is spelled 介護老人保健施設, while the detail columns
                        ' for the same service further down use 介護老人保険施設. Each spelling has to
                        ' match the schema where it is used.
                        dr.介護老人保健施設 = IIf(CheckBox14.Checked = True, 1, 0)
                        dr.介護療養型医療施設 = IIf(CheckBox15.Checked = True, 1, 0)
                        dr.居宅介護支援 = IIf(CheckBox16.Checked = True, 1, 0)

                        ' Each 有/無 pair becomes one text value: "有" if the 有 control is checked,
                        ' else "無" if the 無 control is checked, else an empty string. If both
                        ' controls were checked, 有 wins because it is tested first. IIf always
                        ' evaluates both branches, which does no harm here because they only read
                        ' Checked.
                        dr.訪問介護介護保険 = IIf(.訪問介護介護保険有.Checked = True, "有", IIf(.訪問介護介護保険無.Checked = True, "無", ""))
                        dr.訪問介護結核 = IIf(.訪問介護結核有.Checked = True, "有", IIf(.訪問介護結核無.Checked = True, "無", ""))
                        dr.訪問介護精神 = IIf(.訪問介護精神有.Checked = True, "有", IIf(.訪問介護精神無.Checked = True, "無", ""))
                        dr.訪問介護その他 = IIf(.訪問介護その他有.Checked = True, "有", IIf(.訪問介護その他無.Checked = True, "無", ""))
                        ' An empty box gives 0; otherwise Val parses the leading number and stops
                        ' at the first character it cannot use. So "1500" gives 1500, "1500円"
                        ' gives 1500, and "1,500" gives 1 because the comma ends the number. Val
                        ' returns a Double, which reaches the row setter through the Object that
                        ' IIf returns.
                        dr.訪問介護本人負担額 = IIf(.訪問介護本人負担額.Text = "", 0, Val(.訪問介護本人負担額.Text))
                        ' 訪問入浴介護 follows the same five-field pattern as the service above: four
                        ' 有/無 pairs for 介護保険, 結核, 精神 and その他, then one 本人負担額 amount.
                        dr.訪問入浴介護介護保険 = IIf(.訪問入浴介護介護保険有.Checked = True, "有", IIf(.訪問入浴介護介護保険無.Checked = True, "無", ""))
                        dr.訪問入浴介護結核 = IIf(.訪問入浴介護結核有.Checked = True, "有", IIf(.訪問入浴介護結核無.Checked = True, "無", ""))
                        dr.訪問入浴介護精神 = IIf(.訪問入浴介護精神有.Checked = True, "有", IIf(.訪問入浴介護精神無.Checked = True, "無", ""))
                        dr.訪問入浴介護その他 = IIf(.訪問入浴介護その他有.Checked = True, "有", IIf(.訪問入浴介護その他無.Checked = True, "無", ""))
                        dr.訪問入浴介護本人負担額 = IIf(.訪問入浴介護本人負担額.Text = "", 0, Val(.訪問入浴介護本人負担額.Text))
                        ' 福祉用具貸与 uses the same encodings. Its amount box is read independently of
                        ' whether its CheckBox3 flag is ticked, so an unticked service can still
                        ' carry an amount.
                        dr.福祉用具貸与介護保険 = IIf(.福祉用具貸与介護保険有.Checked = True, "有", IIf(.福祉用具貸与介護保険無.Checked = True, "無", ""))
                        dr.福祉用具貸与結核 = IIf(.福祉用具貸与結核有.Checked = True, "有", IIf(.福祉用具貸与結核無.Checked = True, "無", ""))
                        dr.福祉用具貸与精神 = IIf(.福祉用具貸与精神有.Checked = True, "有", IIf(.福祉用具貸与精神無.Checked = True, "無", ""))
                        dr.福祉用具貸与その他 = IIf(.福祉用具貸与その他有.Checked = True, "有", IIf(.福祉用具貸与その他無.Checked = True, "無", ""))
                        dr.福祉用具貸与本人負担額 = IIf(.福祉用具貸与本人負担額.Text = "", 0, Val(.福祉用具貸与本人負担額.Text))
                        ' 訪問看護's details come before 訪問リハ's even though its flag is CheckBox5 and
                        ' 訪問リハ's is CheckBox4. The order of these detail assignments does not
                        ' matter, because each one targets a named column.
                        dr.訪問看護介護保険 = IIf(.訪問看護介護保険有.Checked = True, "有", IIf(.訪問看護介護保険無.Checked = True, "無", ""))
                        dr.訪問看護結核 = IIf(.訪問看護結核有.Checked = True, "有", IIf(.訪問看護結核無.Checked = True, "無", ""))
                        dr.訪問看護精神 = IIf(.訪問看護精神有.Checked = True, "有", IIf(.訪問看護精神無.Checked = True, "無", ""))
                        dr.訪問看護その他 = IIf(.訪問看護その他有.Checked = True, "有", IIf(.訪問看護その他無.Checked = True, "無", ""))
                        dr.訪問看護本人負担額 = IIf(.訪問看護本人負担額.Text = "", 0, Val(.訪問看護本人負担額.Text))
                        ' 訪問リハ detail fields. An untouched pair stores an empty string rather than
                        ' "無", so saved rows can hold three distinct values per pair.
                        dr.訪問リハ介護保険 = IIf(.訪問リハ介護保険有.Checked = True, "有", IIf(.訪問リハ介護保険無.Checked = True, "無", ""))
                        dr.訪問リハ結核 = IIf(.訪問リハ結核有.Checked = True, "有", IIf(.訪問リハ結核無.Checked = True, "無", ""))
                        dr.訪問リハ精神 = IIf(.訪問リハ精神有.Checked = True, "有", IIf(.訪問リハ精神無.Checked = True, "無", ""))
                        dr.訪問リハその他 = IIf(.訪問リハその他有.Checked = True, "有", IIf(.訪問リハその他無.Checked = True, "無", ""))
                        dr.訪問リハ本人負担額 = IIf(.訪問リハ本人負担額.Text = "", 0, Val(.訪問リハ本人負担額.Text))
                        ' 通所介護 detail fields, encoded by the same rules.
                        dr.通所介護介護保険 = IIf(.通所介護介護保険有.Checked = True, "有", IIf(.通所介護介護保険無.Checked = True, "無", ""))
                        dr.通所介護結核 = IIf(.通所介護結核有.Checked = True, "有", IIf(.通所介護結核無.Checked = True, "無", ""))
                        dr.通所介護精神 = IIf(.通所介護精神有.Checked = True, "有", IIf(.通所介護精神無.Checked = True, "無", ""))
                        dr.通所介護その他 = IIf(.通所介護その他有.Checked = True, "有", IIf(.通所介護その他無.Checked = True, "無", ""))
                        dr.通所介護本人負担額 = IIf(.通所介護本人負担額.Text = "", 0, Val(.通所介護本人負担額.Text))
                        ' 通所リハ detail fields. Its amount goes through the same empty-to-0 and Val
                        ' rule as the others in this insert path.
                        dr.通所リハ介護保険 = IIf(.通所リハ介護保険有.Checked = True, "有", IIf(.通所リハ介護保険無.Checked = True, "無", ""))
                        dr.通所リハ結核 = IIf(.通所リハ結核有.Checked = True, "有", IIf(.通所リハ結核無.Checked = True, "無", ""))
                        dr.通所リハ精神 = IIf(.通所リハ精神有.Checked = True, "有", IIf(.通所リハ精神無.Checked = True, "無", ""))
                        dr.通所リハその他 = IIf(.通所リハその他有.Checked = True, "有", IIf(.通所リハその他無.Checked = True, "無", ""))
                        dr.通所リハ本人負担額 = IIf(.通所リハ本人負担額.Text = "", 0, Val(.通所リハ本人負担額.Text))
                        ' 居宅療養管理指導 detail fields close the home-based services before the
                        ' short-stay group.
                        dr.居宅療養管理指導介護保険 = IIf(.居宅療養管理指導介護保険有.Checked = True, "有", IIf(.居宅療養管理指導介護保険無.Checked = True, "無", ""))
                        dr.居宅療養管理指導結核 = IIf(.居宅療養管理指導結核有.Checked = True, "有", IIf(.居宅療養管理指導結核無.Checked = True, "無", ""))
                        dr.居宅療養管理指導精神 = IIf(.居宅療養管理指導精神有.Checked = True, "有", IIf(.居宅療養管理指導精神無.Checked = True, "無", ""))
                        dr.居宅療養管理指導その他 = IIf(.居宅療養管理指導その他有.Checked = True, "有", IIf(.居宅療養管理指導その他無.Checked = True, "無", ""))
                        dr.居宅療養管理指導本人負担額 = IIf(.居宅療養管理指導本人負担額.Text = "", 0, Val(.居宅療養管理指導本人負担額.Text))
                        dr.居宅介護支援 = IIf(CheckBox16.Checked = True, 1, 0)
                        ' The short-stay groups start here. A new service needs its five lines
                        ' added here, in the second insert, and in both UPDATE paths.
                        dr.短期入所生活介護介護保険 = IIf(.短期入所生活介護介護保険有.Checked = True, "有", IIf(.短期入所生活介護介護保険無.Checked = True, "無", ""))
                        dr.短期入所生活介護結核 = IIf(.短期入所生活介護結核有.Checked = True, "有", IIf(.短期入所生活介護結核無.Checked = True, "無", ""))
                        dr.短期入所生活介護精神 = IIf(.短期入所生活介護精神有.Checked = True, "有", IIf(.短期入所生活介護精神無.Checked = True, "無", ""))
                        dr.短期入所生活介護その他 = IIf(.短期入所生活介護その他有.Checked = True, "有", IIf(.短期入所生活介護その他無.Checked = True, "無", ""))
                        dr.短期入所生活介護本人負担額 = IIf(.短期入所生活介護本人負担額.Text = "", 0, Val(.短期入所生活介護本人負担額.Text))
                        ' 短期入所療養介護 detail fields, encoded in the same way as 短期入所生活介護 above.
                        dr.短期入所療養介護介護保険 = IIf(.短期入所療養介護介護保険有.Checked = True, "有", IIf(.短期入所療養介護介護保険無.Checked = True, "無", ""))
                        dr.短期入所療養介護結核 = IIf(.短期入所療養介護結核有.Checked = True, "有", IIf(.短期入所療養介護結核無.Checked = True, "無", ""))
                        dr.短期入所療養介護精神 = IIf(.短期入所療養介護精神有.Checked = True, "有", IIf(.短期入所療養介護精神無.Checked = True, "無", ""))
                        dr.短期入所療養介護その他 = IIf(.短期入所療養介護その他有.Checked = True, "有", IIf(.短期入所療養介護その他無.Checked = True, "無", ""))
                        dr.短期入所療養介護本人負担額 = IIf(.短期入所療養介護本人負担額.Text = "", 0, Val(.短期入所療養介護本人負担額.Text))
                        ' Group-home detail fields. The column prefix matches the CheckBox11 flag
                        ' column exactly.
                        dr.痴呆対応型共同生活介護介護保険 = IIf(.痴呆対応型共同生活介護介護保険有.Checked = True, "有", IIf(.痴呆対応型共同生活介護介護保険無.Checked = True, "無", ""))
                        dr.痴呆対応型共同生活介護結核 = IIf(.痴呆対応型共同生活介護結核有.Checked = True, "有", IIf(.痴呆対応型共同生活介護結核無.Checked = True, "無", ""))
                        dr.痴呆対応型共同生活介護精神 = IIf(.痴呆対応型共同生活介護精神有.Checked = True, "有", IIf(.痴呆対応型共同生活介護精神無.Checked = True, "無", ""))
                        dr.痴呆対応型共同生活介護その他 = IIf(.痴呆対応型共同生活介護その他有.Checked = True, "有", IIf(.痴呆対応型共同生活介護その他無.Checked = True, "無", ""))
                        dr.痴呆対応型共同生活介護本人負担額 = IIf(.痴呆対応型共同生活介護本人負担額.Text = "", 0, Val(.痴呆対応型共同生活介護本人負担額.Text))
                        ' 特定施設入所者生活介護 detail fields, paired with the CheckBox12 flag.
                        dr.特定施設入所者生活介護介護保険 = IIf(.特定施設入所者生活介護介護保険有.Checked = True, "有", IIf(.特定施設入所者生活介護介護保険無.Checked = True, "無", ""))
                        dr.特定施設入所者生活介護結核 = IIf(.特定施設入所者生活介護結核有.Checked = True, "有", IIf(.特定施設入所者生活介護結核無.Checked = True, "無", ""))
                        dr.特定施設入所者生活介護精神 = IIf(.特定施設入所者生活介護精神有.Checked = True, "有", IIf(.特定施設入所者生活介護精神無.Checked = True, "無", ""))
                        dr.特定施設入所者生活介護その他 = IIf(.特定施設入所者生活介護その他有.Checked = True, "有", IIf(.特定施設入所者生活介護その他無.Checked = True, "無", ""))
                        dr.特定施設入所者生活介護本人負担額 = IIf(.特定施設入所者生活介護本人負担額.Text = "", 0, Val(.特定施設入所者生活介護本人負担額.Text))
                        ' 介護老人福祉施設 detail fields, paired with the CheckBox13 flag.
                        dr.介護老人福祉施設介護保険 = IIf(.介護老人福祉施設介護保険有.Checked = True, "有", IIf(.介護老人福祉施設介護保険無.Checked = True, "無", ""))
                        dr.介護老人福祉施設結核 = IIf(.介護老人福祉施設結核有.Checked = True, "有", IIf(.介護老人福祉施設結核無.Checked = True, "無", ""))
                        dr.介護老人福祉施設精神 = IIf(.介護老人福祉施設精神有.Checked = True, "有", IIf(.介護老人福祉施設精神無.Checked = True, "無", ""))
                        dr.介護老人福祉施設その他 = IIf(.介護老人福祉施設その他有.Checked = True, "有", IIf(.介護老人福祉施設その他無.Checked = True, "無", ""))
                        dr.介護老人福祉施設本人負担額 = IIf(.介護老人福祉施設本人負担額.Text = "", 0, Val(.介護老人福祉施設本人負担額.Text))
                        ' These columns and most of their controls use the 介護老人保険施設 spelling, but
                        ' the その他 pair is read from controls named 介護老人保健施設. Every name has to
                        ' match the designer and the dataset exactly.
                        dr.介護老人保険施設介護保険 = IIf(.介護老人保険施設介護保険有.Checked = True, "有", IIf(.介護老人保険施設介護保険無.Checked = True, "無", ""))
                        dr.介護老人保険施設結核 = IIf(.介護老人保険施設結核有.Checked = True, "有", IIf(.介護老人保険施設結核無.Checked = True, "無", ""))
                        dr.介護老人保険施設精神 = IIf(.介護老人保険施設精神有.Checked = True, "有", IIf(.介護老人保険施設精神無.Checked = True, "無", ""))
                        dr.介護老人保険施設その他 = IIf(.介護老人保健施設その他有.Checked = True, "有", IIf(.介護老人保健施設その他無.Checked = True, "無", ""))
                        dr.介護老人保険施設本人負担額 = IIf(.介護老人保険施設本人負担額.Text = "", 0, Val(.介護老人保険施設本人負担額.Text))
                        ' 介護療養型医療施設 detail fields, paired with the CheckBox15 flag.
                        dr.介護療養型医療施設介護保険 = IIf(.介護療養型医療施設介護保険有.Checked = True, "有", IIf(.介護療養型医療施設介護保険無.Checked = True, "無", ""))
                        dr.介護療養型医療施設結核 = IIf(.介護療養型医療施設結核有.Checked = True, "有", IIf(.介護療養型医療施設結核無.Checked = True, "無", ""))
                        dr.介護療養型医療施設精神 = IIf(.介護療養型医療施設精神有.Checked = True, "有", IIf(.介護療養型医療施設精神無.Checked = True, "無", ""))
                        dr.介護療養型医療施設その他 = IIf(.介護療養型医療施設その他有.Checked = True, "有", IIf(.介護療養型医療施設その他無.Checked = True, "無", ""))
                        dr.介護療養型医療施設本人負担額 = IIf(.介護療養型医療施設本人負担額.Text = "", 0, Val(.介護療養型医療施設本人負担額.Text))
                        ' 居宅介護支援 detail fields are the last service group in this insert.
                        dr.居宅介護支援介護保険 = IIf(.居宅介護支援介護保険有.Checked = True, "有", IIf(.居宅介護支援介護保険無.Checked = True, "無", ""))
                        dr.居宅介護支援結核 = IIf(.居宅介護支援結核有.Checked = True, "有", IIf(.居宅介護支援結核無.Checked = True, "無", ""))
                        dr.居宅介護支援精神 = IIf(.居宅介護支援精神有.Checked = True, "有", IIf(.居宅介護支援精神無.Checked = True, "無", ""))
                        dr.居宅介護支援その他 = IIf(.居宅介護支援その他有.Checked = True, "有", IIf(.居宅介護支援その他無.Checked = True, "無", ""))
                        dr.居宅介護支援本人負担額 = IIf(.居宅介護支援本人負担額.Text = "", 0, Val(.居宅介護支援本人負担額.Text))
                        ' Only this insert stores the validity period. An empty box becomes 0;
                        ' otherwise the text is assigned as typed, and a value the column cannot
                        ' accept throws into the Catch below. Neither UPDATE path nor the second
                        ' insert writes these two columns.
                        dr.有効期間開始 = IIf(.有効期間1.Text = "", 0, .有効期間1.Text)       '--有効期間開始と
                        ' The end date follows the same empty-to-0 rule as the start date, and
                        ' both come from plain text boxes.
                        dr.有効期間終了 = IIf(.有効期間2.Text = "", 0, .有効期間2.Text)       '--有効期間終了
                        ' Add公費給付Row attaches the row to the in-memory table in the Added state.
                        ' If the table rejects it, for example through a constraint it defines,
                        ' the exception reaches the Catch before anything is sent to the database.
                        Me.介護給付費請求業務_H27FYTrialDataSet.公費給付.Add公費給付Row(dr)
                        ' Update sends every pending change in the dataset's 公費給付 table, not only
                        ' this row, using the adapter's commands. On success the changes are
                        ' accepted and the row becomes Unchanged.
                        Me.公費給付TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.公費給付)

                    Catch ex As Exception
                        ' Shows the error with the form's caption as its title. If only the
                        ' database Update failed, the row stays in the in-memory table in the
                        ' Added state, so a later Update on that table would try to send it again.
                        MsgBox(ex.Message, , Me.Text)
                        ' Leaving here keeps the form open and skips both the second branch and
                        ' Me.Close.
                        Exit Sub
                    End Try
                End With
            Else
                ' Existing record: instead of editing a dataset row, the values are written with
                ' hand-built UPDATE statements.
                With Me
                    ' Using closes and disposes this connection at End Using, including when the
                    ' Catch inside has already handled an error.
                    Using oleba As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                        Try
                            ' CreateCommand ties the command to oleba. The same command object is
                            ' reused for every statement below by replacing its CommandText.
                            Dim oleCmd As OleDb.OleDbCommand = oleba.CreateCommand
                            ' Opening inside the Try means a missing file or provider error is
                            ' reported by the Catch as an update failure instead of escaping the
                            ' handler.
                            oleba.Open()
                            ' First of ten statements for this record, covering the payer number
                            ' and the first fifteen flags. Every value is spliced into the text
                            ' between single quotes, so the 1/0 flags are written as quoted
                            ' literals. The payer number goes through Val, which keeps only its
                            ' leading numeric part.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 介護券公費負担者番号='" & Val(.txt公費負担者番号.Text) & "', " _
                                                & "訪問介護='" & IIf(CheckBox1.Checked = True, 1, 0) & "', " _
                                                & "訪問入浴介護='" & IIf(CheckBox2.Checked = True, 1, 0) & "', " _
                                                & "福祉用具貸与='" & IIf(CheckBox3.Checked = True, 1, 0) & "', " _
                                                & "訪問リハ='" & IIf(CheckBox4.Checked = True, 1, 0) & "', " _
                                                & "訪問看護='" & IIf(CheckBox5.Checked = True, 1, 0) & "', " _
                                                & "通所介護='" & IIf(CheckBox6.Checked = True, 1, 0) & "', " _
                                                & "通所リハ='" & IIf(CheckBox7.Checked = True, 1, 0) & "', " _
                                                & "居宅療養管理指導='" & IIf(CheckBox8.Checked = True, 1, 0) & "', " _
                                                & "短期入所生活介護='" & IIf(CheckBox9.Checked = True, 1, 0) & "', " _
                                                & "短期入所療養介護='" & IIf(CheckBox10.Checked = True, 1, 0) & "', " _
                                                & "痴呆対応型共同生活介護='" & IIf(CheckBox11.Checked = True, 1, 0) & "', " _
                                                & "特定施設入所者生活介護='" & IIf(CheckBox12.Checked = True, 1, 0) & "', " _
                                                & "介護老人福祉施設='" & IIf(CheckBox13.Checked = True, 1, 0) & "', " _
                                                & "介護老人保健施設='" & IIf(CheckBox14.Checked = True, 1, 0) & "', " _
                                                & "介護療養型医療施設='" & IIf(CheckBox15.Checked = True, 1, 0) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            ' Each ExecuteNonQuery takes effect on its own, with no transaction
                            ' around the group. If a later statement fails, the earlier ones stay
                            ' written and the rest are skipped. The WHERE reads 利用者登録.txt整理番号
                            ' directly, which the lookup assumed holds the same number as this
                            ' form's 整理番号.
                            oleCmd.ExecuteNonQuery()
                            ' Second statement covers the 居宅介護支援 flag plus the detail fields of
                            ' 訪問介護, 訪問入浴介護 and 福祉用具貸与. The 有/無 and amount encodings match the
                            ' insert path; here the results are quoted into SQL text.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 居宅介護支援='" & IIf(CheckBox16.Checked = True, 1, 0) & "', " _
                                                & "訪問介護介護保険='" & IIf(.訪問介護介護保険有.Checked = True, "有", IIf(.訪問介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "訪問介護結核='" & IIf(.訪問介護結核有.Checked = True, "有", IIf(.訪問介護結核無.Checked = True, "無", "")) & "', " _
                                                & "訪問介護精神='" & IIf(.訪問介護精神有.Checked = True, "有", IIf(.訪問介護精神無.Checked = True, "無", "")) & "', " _
                                                & "訪問介護その他='" & IIf(.訪問介護その他有.Checked = True, "有", IIf(.訪問介護その他無.Checked = True, "無", "")) & "', " _
                                                & "訪問介護本人負担額='" & IIf(.訪問介護本人負担額.Text = "", 0, Val(.訪問介護本人負担額.Text)) & "', " _
                                                & "訪問入浴介護介護保険='" & IIf(.訪問入浴介護介護保険有.Checked = True, "有", IIf(.訪問入浴介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "訪問入浴介護結核='" & IIf(.訪問入浴介護結核有.Checked = True, "有", IIf(.訪問入浴介護結核無.Checked = True, "無", "")) & "', " _
                                                & "訪問入浴介護精神='" & IIf(.訪問入浴介護精神有.Checked = True, "有", IIf(.訪問入浴介護精神無.Checked = True, "無", "")) & "', " _
                                                & "訪問入浴介護その他='" & IIf(.訪問入浴介護その他有.Checked = True, "有", IIf(.訪問入浴介護その他無.Checked = True, "無", "")) & "', " _
                                                & "訪問入浴介護本人負担額='" & IIf(.訪問入浴介護本人負担額.Text = "", 0, Val(.訪問入浴介護本人負担額.Text)) & "', " _
                                                & "福祉用具貸与介護保険='" & IIf(.福祉用具貸与介護保険有.Checked = True, "有", IIf(.福祉用具貸与介護保険無.Checked = True, "無", "")) & "', " _
                                                & "福祉用具貸与結核='" & IIf(.福祉用具貸与結核有.Checked = True, "有", IIf(.福祉用具貸与結核無.Checked = True, "無", "")) & "', " _
                                                & "福祉用具貸与精神='" & IIf(.福祉用具貸与精神有.Checked = True, "有", IIf(.福祉用具貸与精神無.Checked = True, "無", "")) & "', " _
                                                & "福祉用具貸与その他='" & IIf(.福祉用具貸与その他有.Checked = True, "有", IIf(.福祉用具貸与その他無.Checked = True, "無", "")) & "', " _
                                                & "福祉用具貸与本人負担額='" & IIf(.福祉用具貸与本人負担額.Text = "", 0, Val(.福祉用具貸与本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            ' All ten statements share the same WHERE key, so they act on the same
                            ' rows, and no statement depends on values written by another.
                            oleCmd.ExecuteNonQuery()
                            ' Third statement covers the 訪問看護, 訪問リハ and 通所介護 detail fields.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 訪問看護介護保険='" & IIf(.訪問看護介護保険有.Checked = True, "有", IIf(.訪問看護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "訪問看護結核='" & IIf(.訪問看護結核有.Checked = True, "有", IIf(.訪問看護結核無.Checked = True, "無", "")) & "', " _
                                                & "訪問看護精神='" & IIf(.訪問看護精神有.Checked = True, "有", IIf(.訪問看護精神無.Checked = True, "無", "")) & "', " _
                                                & "訪問看護その他='" & IIf(.訪問看護その他有.Checked = True, "有", IIf(.訪問看護その他無.Checked = True, "無", "")) & "', " _
                                                & "訪問看護本人負担額='" & IIf(.訪問看護本人負担額.Text = "", 0, Val(.訪問看護本人負担額.Text)) & "', " _
                                                & "訪問リハ介護保険='" & IIf(.訪問リハ介護保険有.Checked = True, "有", IIf(.訪問リハ介護保険無.Checked = True, "無", "")) & "', " _
                                                & "訪問リハ結核='" & IIf(.訪問リハ結核有.Checked = True, "有", IIf(.訪問リハ結核無.Checked = True, "無", "")) & "', " _
                                                & "訪問リハ精神='" & IIf(.訪問リハ精神有.Checked = True, "有", IIf(.訪問リハ精神無.Checked = True, "無", "")) & "', " _
                                                & "訪問リハその他='" & IIf(.訪問リハその他有.Checked = True, "有", IIf(.訪問リハその他無.Checked = True, "無", "")) & "', " _
                                                & "訪問リハ本人負担額='" & IIf(.訪問リハ本人負担額.Text = "", 0, Val(.訪問リハ本人負担額.Text)) & "', " _
                                                & "通所介護介護保険='" & IIf(.通所介護介護保険有.Checked = True, "有", IIf(.通所介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "通所介護結核='" & IIf(.通所介護結核有.Checked = True, "有", IIf(.通所介護結核無.Checked = True, "無", "")) & "', " _
                                                & "通所介護精神='" & IIf(.通所介護精神有.Checked = True, "有", IIf(.通所介護精神無.Checked = True, "無", "")) & "', " _
                                                & "通所介護その他='" & IIf(.通所介護その他有.Checked = True, "有", IIf(.通所介護その他無.Checked = True, "無", "")) & "', " _
                                                & "通所介護本人負担額='" & IIf(.通所介護本人負担額.Text = "", 0, Val(.通所介護本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            oleCmd.ExecuteNonQuery()
                            ' Fourth statement covers the 通所リハ and 居宅療養管理指導 detail fields.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 通所リハ介護保険='" & IIf(.通所リハ介護保険有.Checked = True, "有", IIf(.通所リハ介護保険無.Checked = True, "無", "")) & "', " _
                                                & "通所リハ結核='" & IIf(.通所リハ結核有.Checked = True, "有", IIf(.通所リハ結核無.Checked = True, "無", "")) & "', " _
                                                & "通所リハ精神='" & IIf(.通所リハ精神有.Checked = True, "有", IIf(.通所リハ精神無.Checked = True, "無", "")) & "', " _
                                                & "通所リハその他='" & IIf(.通所リハその他有.Checked = True, "有", IIf(.通所リハその他無.Checked = True, "無", "")) & "', " _
                                                & "通所リハ本人負担額='" & IIf(.通所リハ本人負担額.Text = "", 0, .通所リハ本人負担額.Text) & "', " _
                                                & "居宅療養管理指導介護保険='" & IIf(.居宅療養管理指導介護保険有.Checked = True, "有", IIf(.居宅療養管理指導介護保険無.Checked = True, "無", "")) & "', " _
                                                & "居宅療養管理指導結核='" & IIf(.居宅療養管理指導結核有.Checked = True, "有", IIf(.居宅療養管理指導結核無.Checked = True, "無", "")) & "', " _
                                                & "居宅療養管理指導精神='" & IIf(.居宅療養管理指導精神有.Checked = True, "有", IIf(.居宅療養管理指導精神無.Checked = True, "無", "")) & "', " _
                                                & "居宅療養管理指導その他='" & IIf(.居宅療養管理指導その他有.Checked = True, "有", IIf(.居宅療養管理指導その他無.Checked = True, "無", "")) & "', " _
                                                & "居宅療養管理指導本人負担額='" & IIf(.居宅療養管理指導本人負担額.Text = "", 0, Val(.居宅療養管理指導本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            oleCmd.ExecuteNonQuery()

                            ' Fifth statement covers the two short-stay services, 短期入所生活介護 and
                            ' 短期入所療養介護.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 居宅介護支援='" & IIf(CheckBox16.Checked = True, 1, 0) & "', " _
                                                & "短期入所生活介護介護保険='" & IIf(.短期入所生活介護介護保険有.Checked = True, "有", IIf(.短期入所生活介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "短期入所生活介護結核='" & IIf(.短期入所生活介護結核有.Checked = True, "有", IIf(.短期入所生活介護結核無.Checked = True, "無", "")) & "', " _
                                                & "短期入所生活介護精神='" & IIf(.短期入所生活介護精神有.Checked = True, "有", IIf(.短期入所生活介護精神無.Checked = True, "無", "")) & "', " _
                                                & "短期入所生活介護その他='" & IIf(.短期入所生活介護その他有.Checked = True, "有", IIf(.短期入所生活介護その他無.Checked = True, "無", "")) & "', " _
                                                & "短期入所生活介護本人負担額='" & IIf(.短期入所生活介護本人負担額.Text = "", 0, Val(.短期入所生活介護本人負担額.Text)) & "', " _
                                                & "短期入所療養介護介護保険='" & IIf(.短期入所療養介護介護保険有.Checked = True, "有", IIf(.短期入所療養介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "短期入所療養介護結核='" & IIf(.短期入所療養介護結核有.Checked = True, "有", IIf(.短期入所療養介護結核無.Checked = True, "無", "")) & "', " _
                                                & "短期入所療養介護精神='" & IIf(.短期入所療養介護精神有.Checked = True, "有", IIf(.短期入所療養介護精神無.Checked = True, "無", "")) & "', " _
                                                & "短期入所療養介護その他='" & IIf(.短期入所療養介護その他有.Checked = True, "有", IIf(.短期入所療養介護その他無.Checked = True, "無", "")) & "', " _
                                                & "短期入所療養介護本人負担額='" & IIf(.短期入所療養介護本人負担額.Text = "", 0, Val(.短期入所療養介護本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            oleCmd.ExecuteNonQuery()

                            ' Sixth statement covers the 痴呆対応型共同生活介護 and 特定施設入所者生活介護 detail
                            ' fields.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 痴呆対応型共同生活介護介護保険='" & IIf(.痴呆対応型共同生活介護介護保険有.Checked = True, "有", IIf(.痴呆対応型共同生活介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "痴呆対応型共同生活介護結核='" & IIf(.痴呆対応型共同生活介護結核有.Checked = True, "有", IIf(.痴呆対応型共同生活介護結核無.Checked = True, "無", "")) & "', " _
                                                & "痴呆対応型共同生活介護精神='" & IIf(.痴呆対応型共同生活介護精神有.Checked = True, "有", IIf(.痴呆対応型共同生活介護精神無.Checked = True, "無", "")) & "', " _
                                                & "痴呆対応型共同生活介護その他='" & IIf(.痴呆対応型共同生活介護その他有.Checked = True, "有", IIf(.痴呆対応型共同生活介護その他無.Checked = True, "無", "")) & "', " _
                                                & "痴呆対応型共同生活介護本人負担額='" & IIf(.痴呆対応型共同生活介護本人負担額.Text = "", 0, Val(.痴呆対応型共同生活介護本人負担額.Text)) & "', " _
                                                & "特定施設入所者生活介護介護保険='" & IIf(.特定施設入所者生活介護介護保険有.Checked = True, "有", IIf(.特定施設入所者生活介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "特定施設入所者生活介護結核='" & IIf(.特定施設入所者生活介護結核有.Checked = True, "有", IIf(.特定施設入所者生活介護結核無.Checked = True, "無", "")) & "', " _
                                                & "特定施設入所者生活介護精神='" & IIf(.特定施設入所者生活介護精神有.Checked = True, "有", IIf(.特定施設入所者生活介護精神無.Checked = True, "無", "")) & "', " _
                                                & "特定施設入所者生活介護その他='" & IIf(.特定施設入所者生活介護その他有.Checked = True, "有", IIf(.特定施設入所者生活介護その他無.Checked = True, "無", "")) & "', " _
                                                & "特定施設入所者生活介護本人負担額='" & IIf(.特定施設入所者生活介護本人負担額.Text = "", 0, Val(.特定施設入所者生活介護本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            oleCmd.ExecuteNonQuery()

                            ' Seventh statement covers 介護老人福祉施設 on its own.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 介護老人福祉施設介護保険='" & IIf(.介護老人福祉施設介護保険有.Checked = True, "有", IIf(.介護老人福祉施設介護保険無.Checked = True, "無", "")) & "', " _
                                                & "介護老人福祉施設結核='" & IIf(.介護老人福祉施設結核有.Checked = True, "有", IIf(.介護老人福祉施設結核無.Checked = True, "無", "")) & "', " _
                                                & "介護老人福祉施設精神='" & IIf(.介護老人福祉施設精神有.Checked = True, "有", IIf(.介護老人福祉施設精神無.Checked = True, "無", "")) & "', " _
                                                & "介護老人福祉施設その他='" & IIf(.介護老人福祉施設その他有.Checked = True, "有", IIf(.介護老人福祉施設その他無.Checked = True, "無", "")) & "', " _
                                                & "介護老人福祉施設本人負担額='" & IIf(.介護老人福祉施設本人負担額.Text = "", 0, Val(.介護老人福祉施設本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            oleCmd.ExecuteNonQuery()
                            ' Eighth statement covers the 介護老人保険施設 columns. As in the insert path,
                            ' its その他 pair is read from the controls spelled 介護老人保健施設.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 介護老人保険施設介護保険='" & IIf(.介護老人保険施設介護保険有.Checked = True, "有", IIf(.介護老人保険施設介護保険無.Checked = True, "無", "")) & "', " _
                                                & "介護老人保険施設結核='" & IIf(.介護老人保険施設結核有.Checked = True, "有", IIf(.介護老人保険施設結核無.Checked = True, "無", "")) & "', " _
                                                & "介護老人保険施設精神='" & IIf(.介護老人保険施設精神有.Checked = True, "有", IIf(.介護老人保険施設精神無.Checked = True, "無", "")) & "', " _
                                                & "介護老人保険施設その他='" & IIf(.介護老人保健施設その他有.Checked = True, "有", IIf(.介護老人保健施設その他無.Checked = True, "無", "")) & "', " _
                                                & "介護老人保険施設本人負担額='" & IIf(.介護老人保険施設本人負担額.Text = "", 0, Val(.介護老人保険施設本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            oleCmd.ExecuteNonQuery()
                            ' Ninth statement covers 介護療養型医療施設.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 介護療養型医療施設介護保険='" & IIf(.介護療養型医療施設介護保険有.Checked = True, "有", IIf(.介護療養型医療施設介護保険無.Checked = True, "無", "")) & "', " _
                                                & "介護療養型医療施設結核='" & IIf(.介護療養型医療施設結核有.Checked = True, "有", IIf(.介護療養型医療施設結核無.Checked = True, "無", "")) & "', " _
                                                & "介護療養型医療施設精神='" & IIf(.介護療養型医療施設精神有.Checked = True, "有", IIf(.介護療養型医療施設精神無.Checked = True, "無", "")) & "', " _
                                                & "介護療養型医療施設その他='" & IIf(.介護療養型医療施設その他有.Checked = True, "有", IIf(.介護療養型医療施設その他無.Checked = True, "無", "")) & "', " _
                                                & "介護療養型医療施設本人負担額='" & IIf(.介護療養型医療施設本人負担額.Text = "", 0, Val(.介護療養型医療施設本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            oleCmd.ExecuteNonQuery()

                            ' Last statement covers the 居宅介護支援 detail fields. None of the ten
                            ' statements touches the validity-period columns, so an existing
                            ' record keeps its stored period.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 居宅介護支援介護保険='" & IIf(.居宅介護支援介護保険有.Checked = True, "有", IIf(.居宅介護支援介護保険無.Checked = True, "無", "")) & "', " _
                                                & "居宅介護支援結核='" & IIf(.居宅介護支援結核有.Checked = True, "有", IIf(.居宅介護支援結核無.Checked = True, "無", "")) & "', " _
                                                & "居宅介護支援精神='" & IIf(.居宅介護支援精神有.Checked = True, "有", IIf(.居宅介護支援精神無.Checked = True, "無", "")) & "', " _
                                                & "居宅介護支援その他='" & IIf(.居宅介護支援その他有.Checked = True, "有", IIf(.居宅介護支援その他無.Checked = True, "無", "")) & "', " _
                                                & "居宅介護支援本人負担額='" & IIf(.居宅介護支援本人負担額.Text = "", 0, Val(.居宅介護支援本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text)
                            ' Nothing here refreshes the typed dataset, so its in-memory 公費給付
                            ' table does not reflect these writes until it is loaded again.
                            oleCmd.ExecuteNonQuery()

                        Catch ex As Exception
                            ' Reports the failure and the exception text under a fixed heading but
                            ' does not exit. The second branch and Me.Close still run, so the form
                            ' closes after the message.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            End If
        End If

        ' Second, independent save path for when this form was opened alongside 提供サービス_実績フォロー.
        ' Here the lookup identifies a record by 整理番号 together with 実施年月.
        If 提供サービス_実績フォロー.Visible = True Then
            ' The month is bound through the ? placeholder, while 整理番号 is still spliced in through
            ' Val as in the first branch.
            Dim ad As New OleDb.OleDbDataAdapter("SELECT 公費給付.* " & _
                                                "FROM 公費給付 " & _
                                                "WHERE 公費給付.実施年月=? AND 公費給付.整理番号=" & Val(整理番号.Text), con)
            ' OleDb matches parameters by position, not by name, so the "@実施年月" label only
            ' describes the value. The value binds to the single ? in the WHERE clause and is sent
            ' as the box's text.
            ad.SelectCommand.Parameters.AddWithValue("@実施年月", 実施年月.Text)
            Dim dt As New DataTable
            ' This Fill uses the same open connection as the first branch's lookup.
            ad.Fill(dt)

            ' No row for this number and month leads to an insert; otherwise the UPDATE statements
            ' below run.
            If dt.Rows.Count = 0 Then
                With Me
                    ' A fresh detached row, independent of any row the first branch may have added
                    ' in the same click.
                    Dim dr As 介護給付費請求業務_H27FYTrialDataSet.公費給付Row = .介護給付費請求業務_H27FYTrialDataSet.公費給付.New公費給付Row

                    ' Failure handling here matches the first insert: any exception ends the
                    ' handler without closing the form.
                    Try
                        ' The row's number comes from the follow-up form's box, while the lookup
                        ' above used this form's 整理番号. Both boxes must carry the same value for
                        ' the inserted row to match the one that was searched for.
                        dr.整理番号 = 提供サービス_実績フォロー.txt整理番号.Text
                        ' Stores the same month text that was bound into the lookup above.
                        dr.実施年月 = .実施年月.Text '--実施年月
                        dr.介護券公費負担者番号 = .txt公費負担者番号.Text      '--介護券公費負担者番号

                        ' Same 1/0 encoding and CheckBox numbering as the first insert. Unlike
                        ' that insert, this path sets 実施年月 and leaves the two validity-period
                        ' columns unset in the new row.
                        dr.訪問介護 = IIf(CheckBox1.Checked = True, 1, 0)                      '--訪問介護
                        dr.訪問入浴介護 = IIf(CheckBox2.Checked = True, 1, 0)                  '--訪問入浴介護
                        dr.福祉用具貸与 = IIf(CheckBox3.Checked = True, 1, 0)                  '--福祉用具貸与
                        dr.訪問リハ = IIf(CheckBox4.Checked = True, 1, 0)                      '--訪問リハ
                        dr.訪問看護 = IIf(CheckBox5.Checked = True, 1, 0)                      '--訪問看護
                        dr.通所介護 = IIf(CheckBox6.Checked = True, 1, 0)                      '--通所介護
                        dr.通所リハ = IIf(CheckBox7.Checked = True, 1, 0)                      '--通所リハ
                        dr.居宅療養管理指導 = IIf(CheckBox8.Checked = True, 1, 0)              '--居宅療養管理指導
                        dr.短期入所生活介護 = IIf(CheckBox9.Checked = True, 1, 0)              '--短期入所生活介護
                        dr.短期入所療養介護 = IIf(CheckBox10.Checked = True, 1, 0)             '--短期入所療養介護
                        dr.痴呆対応型共同生活介護 = IIf(CheckBox11.Checked = True, 1, 0)       '--痴呆対応型共同生活介護
                        dr.特定施設入所者生活介護 = IIf(CheckBox12.Checked = True, 1, 0)       '--特定施設入所者生活介護
                        dr.介護老人福祉施設 = IIf(CheckBox13.Checked = True, 1, 0)             '--介護老人福祉施設
                        dr.介護老人保健施設 = IIf(CheckBox14.Checked = True, 1, 0)             '--介護老人保健施設
                        dr.介護療養型医療施設 = IIf(CheckBox15.Checked = True, 1, 0)           '--介護療養型医療施設
                        dr.居宅介護支援 = IIf(CheckBox16.Checked = True, 1, 0)                 '--居宅介護支援

                        ' The detail fields repeat the first insert's rules exactly, so keep the
                        ' two lists in step when a service or column is added.
                        dr.訪問介護介護保険 = IIf(.訪問介護介護保険有.Checked = True, "有", IIf(.訪問介護介護保険無.Checked = True, "無", ""))                '--訪問介護介護保険
                        dr.訪問介護結核 = IIf(.訪問介護結核有.Checked = True, "有", IIf(.訪問介護結核無.Checked = True, "無", ""))                            '--訪問介護結核
                        dr.訪問介護精神 = IIf(.訪問介護精神有.Checked = True, "有", IIf(.訪問介護精神無.Checked = True, "無", ""))                            '--訪問介護精神
                        dr.訪問介護その他 = IIf(.訪問介護その他有.Checked = True, "有", IIf(.訪問介護その他無.Checked = True, "無", ""))                        '--訪問介護その他
                        ' Amount example: an empty box stores 0, "300" stores 300, and "abc" also
                        ' stores 0 because Val finds no leading digits.
                        dr.訪問介護本人負担額 = IIf(.訪問介護本人負担額.Text = "", 0, Val(.訪問介護本人負担額.Text))                                          '--訪問介護本人負担額
                        dr.訪問入浴介護介護保険 = IIf(.訪問入浴介護介護保険有.Checked = True, "有", IIf(.訪問入浴介護介護保険無.Checked = True, "無", ""))      '--訪問入浴介護介護保険
                        dr.訪問入浴介護結核 = IIf(.訪問入浴介護結核有.Checked = True, "有", IIf(.訪問入浴介護結核無.Checked = True, "無", ""))                  '--訪問入浴介護結核
                        dr.訪問入浴介護精神 = IIf(.訪問入浴介護精神有.Checked = True, "有", IIf(.訪問入浴介護精神無.Checked = True, "無", ""))                  '--訪問入浴介護精神
                        dr.訪問入浴介護その他 = IIf(.訪問入浴介護その他有.Checked = True, "有", IIf(.訪問入浴介護その他無.Checked = True, "無", ""))              '--訪問入浴介護その他
                        dr.訪問入浴介護本人負担額 = IIf(.訪問入浴介護本人負担額.Text = "", 0, Val(.訪問入浴介護本人負担額.Text))                                '--訪問入浴介護本人負担額
                        dr.福祉用具貸与介護保険 = IIf(.福祉用具貸与介護保険有.Checked = True, "有", IIf(.福祉用具貸与介護保険無.Checked = True, "無", ""))    '--福祉用具貸与介護保険
                        dr.福祉用具貸与結核 = IIf(.福祉用具貸与結核有.Checked = True, "有", IIf(.福祉用具貸与結核無.Checked = True, "無", ""))                '--福祉用具貸与結核
                        dr.福祉用具貸与精神 = IIf(.福祉用具貸与精神有.Checked = True, "有", IIf(.福祉用具貸与精神無.Checked = True, "無", ""))                '--福祉用具貸与精神
                        dr.福祉用具貸与その他 = IIf(.福祉用具貸与その他有.Checked = True, "有", IIf(.福祉用具貸与その他無.Checked = True, "無", ""))            '--福祉用具貸与その他
                        dr.福祉用具貸与本人負担額 = IIf(.福祉用具貸与本人負担額.Text = "", 0, Val(.福祉用具貸与本人負担額.Text))                                '--福祉用具貸与本人負担額
                        dr.訪問看護介護保険 = IIf(.訪問看護介護保険有.Checked = True, "有", IIf(.訪問看護介護保険無.Checked = True, "無", ""))                '--訪問看護介護保険
                        dr.訪問看護結核 = IIf(.訪問看護結核有.Checked = True, "有", IIf(.訪問看護結核無.Checked = True, "無", ""))                            '--訪問看護結核
                        dr.訪問看護精神 = IIf(.訪問看護精神有.Checked = True, "有", IIf(.訪問看護精神無.Checked = True, "無", ""))                            '--訪問看護精神
                        dr.訪問看護その他 = IIf(.訪問看護その他有.Checked = True, "有", IIf(.訪問看護その他無.Checked = True, "無", ""))                       '--訪問看護その他
                        dr.訪問看護本人負担額 = IIf(.訪問看護本人負担額.Text = "", 0, Val(.訪問看護本人負担額.Text))                                          '--訪問看護本人負担額
                        dr.訪問リハ介護保険 = IIf(.訪問リハ介護保険有.Checked = True, "有", IIf(.訪問リハ介護保険無.Checked = True, "無", ""))               '--訪問リハ介護保険
                        dr.訪問リハ結核 = IIf(.訪問リハ結核有.Checked = True, "有", IIf(.訪問リハ結核無.Checked = True, "無", ""))                           '--訪問リハ結核
                        dr.訪問リハ精神 = IIf(.訪問リハ精神有.Checked = True, "有", IIf(.訪問リハ精神無.Checked = True, "無", ""))                           '--訪問リハ精神
                        dr.訪問リハその他 = IIf(.訪問リハその他有.Checked = True, "有", IIf(.訪問リハその他無.Checked = True, "無", ""))         '--訪問リハその他
                        dr.訪問リハ本人負担額 = IIf(.訪問リハ本人負担額.Text = "", 0, Val(.訪問リハ本人負担額.Text))                                  '--訪問リハ本人負担額
                        dr.通所介護介護保険 = IIf(.通所介護介護保険有.Checked = True, "有", IIf(.通所介護介護保険無.Checked = True, "無", ""))       '--通所介護介護保険
                        dr.通所介護結核 = IIf(.通所介護結核有.Checked = True, "有", IIf(.通所介護結核無.Checked = True, "無", ""))                     '--通所介護結核
                        dr.通所介護精神 = IIf(.通所介護精神有.Checked = True, "有", IIf(.通所介護精神無.Checked = True, "無", ""))                     '--通所介護精神
                        dr.通所介護その他 = IIf(.通所介護その他有.Checked = True, "有", IIf(.通所介護その他無.Checked = True, "無", ""))             '--通所介護その他
                        dr.通所介護本人負担額 = IIf(.通所介護本人負担額.Text = "", 0, Val(.通所介護本人負担額.Text))                                 '--通所介護本人負担額
                        dr.通所リハ介護保険 = IIf(.通所リハ介護保険有.Checked = True, "有", IIf(.通所リハ介護保険無.Checked = True, "無", ""))          '--通所リハ介護保険
                        dr.通所リハ結核 = IIf(.通所リハ結核有.Checked = True, "有", IIf(.通所リハ結核無.Checked = True, "無", ""))                     '--通所リハ結核
                        dr.通所リハ精神 = IIf(.通所リハ精神有.Checked = True, "有", IIf(.通所リハ精神無.Checked = True, "無", ""))                     '--通所リハ精神
                        dr.通所リハその他 = IIf(.通所リハその他有.Checked = True, "有", IIf(.通所リハその他無.Checked = True, "無", ""))                     '--通所リハその他
                        dr.通所リハ本人負担額 = IIf(.通所リハ本人負担額.Text = "", 0, Val(.通所リハ本人負担額.Text))                                          '--通所リハ本人負担額
                        ' 居宅療養管理指導's 有/無 pairs store "" when neither control is checked, so a row
                        ' saved without touching them is not the same as one marked 無.
                        dr.居宅療養管理指導介護保険 = IIf(.居宅療養管理指導介護保険有.Checked = True, "有", IIf(.居宅療養管理指導介護保険無.Checked = True, "無", ""))      '--居宅療養管理指導介護保険
                        dr.居宅療養管理指導結核 = IIf(.居宅療養管理指導結核有.Checked = True, "有", IIf(.居宅療養管理指導結核無.Checked = True, "無", ""))                  '--居宅療養管理指導結核
                        dr.居宅療養管理指導精神 = IIf(.居宅療養管理指導精神有.Checked = True, "有", IIf(.居宅療養管理指導精神無.Checked = True, "無", ""))                  '--居宅療養管理指導精神
                        dr.居宅療養管理指導その他 = IIf(.居宅療養管理指導その他有.Checked = True, "有", IIf(.居宅療養管理指導その他無.Checked = True, "無", ""))              '--居宅療養管理指導その他
                        dr.居宅療養管理指導本人負担額 = IIf(.居宅療養管理指導本人負担額.Text = "", 0, Val(.居宅療養管理指導本人負担額.Text))                          '--居宅療養管理指導本人負担額
                        dr.居宅介護支援 = IIf(CheckBox16.Checked = True, 1, 0)         '--居宅介護支援
                        ' Short-stay detail fields follow, in the same order as the first insert.
                        dr.短期入所生活介護介護保険 = IIf(.短期入所生活介護介護保険有.Checked = True, "有", IIf(.短期入所生活介護介護保険無.Checked = True, "無", ""))        '--短期入所生活介護介護保険
                        dr.短期入所生活介護結核 = IIf(.短期入所生活介護結核有.Checked = True, "有", IIf(.短期入所生活介護結核無.Checked = True, "無", ""))                '--短期入所生活介護結核
                        dr.短期入所生活介護精神 = IIf(.短期入所生活介護精神有.Checked = True, "有", IIf(.短期入所生活介護精神無.Checked = True, "無", ""))                '--短期入所生活介護精神
                        dr.短期入所生活介護その他 = IIf(.短期入所生活介護その他有.Checked = True, "有", IIf(.短期入所生活介護その他無.Checked = True, "無", ""))            '--短期入所生活介護その他
                        dr.短期入所生活介護本人負担額 = IIf(.短期入所生活介護本人負担額.Text = "", 0, Val(.短期入所生活介護本人負担額.Text))                          '--短期入所生活介護本人負担額
                        dr.短期入所療養介護介護保険 = IIf(.短期入所療養介護介護保険有.Checked = True, "有", IIf(.短期入所療養介護介護保険無.Checked = True, "無", ""))   '--短期入所療養介護介護保険
                        dr.短期入所療養介護結核 = IIf(.短期入所療養介護結核有.Checked = True, "有", IIf(.短期入所療養介護結核無.Checked = True, "無", ""))                '--短期入所療養介護結核
                        dr.短期入所療養介護精神 = IIf(.短期入所療養介護精神有.Checked = True, "有", IIf(.短期入所療養介護精神無.Checked = True, "無", ""))                '--短期入所療養介護精神
                        dr.短期入所療養介護その他 = IIf(.短期入所療養介護その他有.Checked = True, "有", IIf(.短期入所療養介護その他無.Checked = True, "無", ""))            '--短期入所療養介護その他
                        dr.短期入所療養介護本人負担額 = IIf(.短期入所療養介護本人負担額.Text = "", 0, Val(.短期入所療養介護本人負担額.Text))                              '--短期入所療養介護本人負担額
                        dr.痴呆対応型共同生活介護介護保険 = IIf(.痴呆対応型共同生活介護介護保険有.Checked = True, "有", IIf(.痴呆対応型共同生活介護介護保険無.Checked = True, "無", ""))   '--痴呆対応型共同生活介護介護保険
                        dr.痴呆対応型共同生活介護結核 = IIf(.痴呆対応型共同生活介護結核有.Checked = True, "有", IIf(.痴呆対応型共同生活介護結核無.Checked = True, "無", ""))         '--痴呆対応型共同生活介護結核
                        dr.痴呆対応型共同生活介護精神 = IIf(.痴呆対応型共同生活介護精神有.Checked = True, "有", IIf(.痴呆対応型共同生活介護精神無.Checked = True, "無", ""))         '--痴呆対応型共同生活介護精神
                        dr.痴呆対応型共同生活介護その他 = IIf(.痴呆対応型共同生活介護その他有.Checked = True, "有", IIf(.痴呆対応型共同生活介護その他無.Checked = True, "無", ""))         '--痴呆対応型共同生活介護その他
                        dr.痴呆対応型共同生活介護本人負担額 = IIf(.痴呆対応型共同生活介護本人負担額.Text = "", 0, Val(.痴呆対応型共同生活介護本人負担額.Text))                       '--痴呆対応型共同生活介護本人負担額
                        dr.特定施設入所者生活介護介護保険 = IIf(.特定施設入所者生活介護介護保険有.Checked = True, "有", IIf(.特定施設入所者生活介護介護保険無.Checked = True, "無", ""))   '--特定施設入所者生活介護介護保険
                        dr.特定施設入所者生活介護結核 = IIf(.特定施設入所者生活介護結核有.Checked = True, "有", IIf(.特定施設入所者生活介護結核無.Checked = True, "無", ""))         '--特定施設入所者生活介護結核
                        dr.特定施設入所者生活介護精神 = IIf(.特定施設入所者生活介護精神有.Checked = True, "有", IIf(.特定施設入所者生活介護精神無.Checked = True, "無", ""))         '--特定施設入所者生活介護精神
                        dr.特定施設入所者生活介護その他 = IIf(.特定施設入所者生活介護その他有.Checked = True, "有", IIf(.特定施設入所者生活介護その他無.Checked = True, "無", ""))         '--特定施設入所者生活介護その他
                        dr.特定施設入所者生活介護本人負担額 = IIf(.特定施設入所者生活介護本人負担額.Text = "", 0, Val(.特定施設入所者生活介護本人負担額.Text))                       '--特定施設入所者生活介護本人負担額
                        dr.介護老人福祉施設介護保険 = IIf(.介護老人福祉施設介護保険有.Checked = True, "有", IIf(.介護老人福祉施設介護保険無.Checked = True, "無", ""))   '--介護老人福祉施設介護保険
                        dr.介護老人福祉施設結核 = IIf(.介護老人福祉施設結核有.Checked = True, "有", IIf(.介護老人福祉施設結核無.Checked = True, "無", ""))         '--介護老人福祉施設結核
                        dr.介護老人福祉施設精神 = IIf(.介護老人福祉施設精神有.Checked = True, "有", IIf(.介護老人福祉施設精神無.Checked = True, "無", ""))         '--介護老人福祉施設精神
                        dr.介護老人福祉施設その他 = IIf(.介護老人福祉施設その他有.Checked = True, "有", IIf(.介護老人福祉施設その他無.Checked = True, "無", ""))         '--介護老人福祉施設その他
                        dr.介護老人福祉施設本人負担額 = IIf(.介護老人福祉施設本人負担額.Text = "", 0, Val(.介護老人福祉施設本人負担額.Text))                       '--介護老人福祉施設本人負担額
                        ' This service's controls mix the 保険 and 保健 spellings, so each name here
                        ' must match the designer exactly.
                        dr.介護老人保険施設介護保険 = IIf(.介護老人保険施設介護保険有.Checked = True, "有", IIf(.介護老人保険施設介護保険無.Checked = True, "無", ""))   '--介護老人保険施設介護保険
                        dr.介護老人保険施設結核 = IIf(.介護老人保険施設結核有.Checked = True, "有", IIf(.介護老人保険施設結核無.Checked = True, "無", ""))         '--介護老人保険施設結核
                        dr.介護老人保険施設精神 = IIf(.介護老人保険施設精神有.Checked = True, "有", IIf(.介護老人保険施設精神無.Checked = True, "無", ""))         '--介護老人保険施設精神
                        dr.介護老人保険施設その他 = IIf(.介護老人保健施設その他有.Checked = True, "有", IIf(.介護老人保健施設その他無.Checked = True, "無", ""))         '--介護老人保険施設その他
                        dr.介護老人保険施設本人負担額 = IIf(.介護老人保険施設本人負担額.Text = "", 0, Val(.介護老人保険施設本人負担額.Text))                       '--介護老人保険施設本人負担額
                        dr.介護療養型医療施設介護保険 = IIf(.介護療養型医療施設介護保険有.Checked = True, "有", IIf(.介護療養型医療施設介護保険無.Checked = True, "無", ""))   '--介護療養型医療施設介護保険
                        dr.介護療養型医療施設結核 = IIf(.介護療養型医療施設結核有.Checked = True, "有", IIf(.介護療養型医療施設結核無.Checked = True, "無", ""))         '--介護療養型医療施設結核
                        dr.介護療養型医療施設精神 = IIf(.介護療養型医療施設精神有.Checked = True, "有", IIf(.介護療養型医療施設精神無.Checked = True, "無", ""))         '--介護療養型医療施設精神
                        dr.介護療養型医療施設その他 = IIf(.介護療養型医療施設その他有.Checked = True, "有", IIf(.介護療養型医療施設その他無.Checked = True, "無", ""))         '--介護療養型医療施設その他
                        dr.介護療養型医療施設本人負担額 = IIf(.介護療養型医療施設本人負担額.Text = "", 0, Val(.介護療養型医療施設本人負担額.Text))                       '--介護療養型医療施設本人負担額
                        dr.居宅介護支援介護保険 = IIf(.居宅介護支援介護保険有.Checked = True, "有", IIf(.居宅介護支援介護保険無.Checked = True, "無", ""))   '--居宅介護支援介護保険
                        dr.居宅介護支援結核 = IIf(.居宅介護支援結核有.Checked = True, "有", IIf(.居宅介護支援結核無.Checked = True, "無", ""))         '--居宅介護支援結核
                        dr.居宅介護支援精神 = IIf(.居宅介護支援精神有.Checked = True, "有", IIf(.居宅介護支援精神無.Checked = True, "無", ""))         '--居宅介護支援精神
                        dr.居宅介護支援その他 = IIf(.居宅介護支援その他有.Checked = True, "有", IIf(.居宅介護支援その他無.Checked = True, "無", ""))         '--居宅介護支援その他
                        dr.居宅介護支援本人負担額 = IIf(.居宅介護支援本人負担額.Text = "", 0, Val(.居宅介護支援本人負担額.Text))                       '--居宅介護支援本人負担額
                        ' If the first branch also inserted in this click, its row was already
                        ' accepted. This Update therefore sends this new row plus any other
                        ' pending changes in the table.
                        Me.介護給付費請求業務_H27FYTrialDataSet.公費給付.Add公費給付Row(dr)
                        ' Writes the row with the month text set above, using the adapter's insert
                        ' command.
                        Me.公費給付TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.公費給付)
                    Catch ex As Exception
                        ' Shows the error with the form's caption as its title.
                        MsgBox(ex.Message, , Me.Text)
                        ' Leaves before Me.Close, so the form stays open with the user's input
                        ' still on screen.
                        Exit Sub
                    End Try
                End With
            Else
                ' Existing row for this number and month: written with two UPDATE statements on a
                ' dedicated connection.
                With Me
                    ' This connection is disposed at End Using whether or not the statements
                    ' succeed.
                    Using oleba As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                        Try
                            Dim oleCmd As OleDb.OleDbCommand = oleba.CreateCommand
                            oleba.Open()
                            ' One large statement covers the month, the payer number, all sixteen
                            ' flags and the detail fields through 居宅療養管理指導. 実施年月 is the only value
                            ' passed as a parameter; everything else is spliced into the text. The
                            ' WHERE filters on 整理番号 alone, read from the follow-up form's box.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 実施年月 =?, " _
                                                & "介護券公費負担者番号='" & Val(.txt公費負担者番号.Text) & "', " _
                                                & "訪問介護='" & IIf(CheckBox1.Checked = True, 1, 0) & "', " _
                                                & "訪問入浴介護='" & IIf(CheckBox2.Checked = True, 1, 0) & "', " _
                                                & "福祉用具貸与='" & IIf(CheckBox3.Checked = True, 1, 0) & "', " _
                                                & "訪問リハ='" & IIf(CheckBox4.Checked = True, 1, 0) & "', " _
                                                & "訪問看護='" & IIf(CheckBox5.Checked = True, 1, 0) & "', " _
                                                & "通所介護='" & IIf(CheckBox6.Checked = True, 1, 0) & "', " _
                                                & "通所リハ='" & IIf(CheckBox7.Checked = True, 1, 0) & "', " _
                                                & "居宅療養管理指導='" & IIf(CheckBox8.Checked = True, 1, 0) & "', " _
                                                & "短期入所生活介護='" & IIf(CheckBox9.Checked = True, 1, 0) & "', " _
                                                & "短期入所療養介護='" & IIf(CheckBox10.Checked = True, 1, 0) & "', " _
                                                & "痴呆対応型共同生活介護='" & IIf(CheckBox11.Checked = True, 1, 0) & "', " _
                                                & "特定施設入所者生活介護='" & IIf(CheckBox12.Checked = True, 1, 0) & "', " _
                                                & "介護老人福祉施設='" & IIf(CheckBox13.Checked = True, 1, 0) & "', " _
                                                & "介護老人保健施設='" & IIf(CheckBox14.Checked = True, 1, 0) & "', " _
                                                & "介護療養型医療施設='" & IIf(CheckBox15.Checked = True, 1, 0) & "', " _
                                                & "居宅介護支援='" & IIf(CheckBox16.Checked = True, 1, 0) & "', " _
                                                & "訪問介護介護保険='" & IIf(.訪問介護介護保険有.Checked = True, "有", IIf(.訪問介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "訪問介護結核='" & IIf(.訪問介護結核有.Checked = True, "有", IIf(.訪問介護結核無.Checked = True, "無", "")) & "', " _
                                                & "訪問介護精神='" & IIf(.訪問介護精神有.Checked = True, "有", IIf(.訪問介護精神無.Checked = True, "無", "")) & "', " _
                                                & "訪問介護その他='" & IIf(.訪問介護その他有.Checked = True, "有", IIf(.訪問介護その他無.Checked = True, "無", "")) & "', " _
                                                & "訪問介護本人負担額='" & IIf(.訪問介護本人負担額.Text = "", 0, Val(.訪問介護本人負担額.Text)) & "', " _
                                                & "訪問入浴介護介護保険='" & IIf(.訪問入浴介護介護保険有.Checked = True, "有", IIf(.訪問入浴介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "訪問入浴介護結核='" & IIf(.訪問入浴介護結核有.Checked = True, "有", IIf(.訪問入浴介護結核無.Checked = True, "無", "")) & "', " _
                                                & "訪問入浴介護精神='" & IIf(.訪問入浴介護精神有.Checked = True, "有", IIf(.訪問入浴介護精神無.Checked = True, "無", "")) & "', " _
                                                & "訪問入浴介護その他='" & IIf(.訪問入浴介護その他有.Checked = True, "有", IIf(.訪問入浴介護その他無.Checked = True, "無", "")) & "', " _
                                                & "訪問入浴介護本人負担額='" & IIf(.訪問入浴介護本人負担額.Text = "", 0, Val(.訪問入浴介護本人負担額.Text)) & "', " _
                                                & "福祉用具貸与介護保険='" & IIf(.福祉用具貸与介護保険有.Checked = True, "有", IIf(.福祉用具貸与介護保険無.Checked = True, "無", "")) & "', " _
                                                & "福祉用具貸与結核='" & IIf(.福祉用具貸与結核有.Checked = True, "有", IIf(.福祉用具貸与結核無.Checked = True, "無", "")) & "', " _
                                                & "福祉用具貸与精神='" & IIf(.福祉用具貸与精神有.Checked = True, "有", IIf(.福祉用具貸与精神無.Checked = True, "無", "")) & "', " _
                                                & "福祉用具貸与その他='" & IIf(.福祉用具貸与その他有.Checked = True, "有", IIf(.福祉用具貸与その他無.Checked = True, "無", "")) & "', " _
                                                & "福祉用具貸与本人負担額='" & IIf(.福祉用具貸与本人負担額.Text = "", 0, Val(.福祉用具貸与本人負担額.Text)) & "', " _
                                                & "訪問看護介護保険='" & IIf(.訪問看護介護保険有.Checked = True, "有", IIf(.訪問看護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "訪問看護結核='" & IIf(.訪問看護結核有.Checked = True, "有", IIf(.訪問看護結核無.Checked = True, "無", "")) & "', " _
                                                & "訪問看護精神='" & IIf(.訪問看護精神有.Checked = True, "有", IIf(.訪問看護精神無.Checked = True, "無", "")) & "', " _
                                                & "訪問看護その他='" & IIf(.訪問看護その他有.Checked = True, "有", IIf(.訪問看護その他無.Checked = True, "無", "")) & "', " _
                                                & "訪問看護本人負担額='" & IIf(.訪問看護本人負担額.Text = "", 0, Val(.訪問看護本人負担額.Text)) & "', " _
                                                & "訪問リハ介護保険='" & IIf(.訪問リハ介護保険有.Checked = True, "有", IIf(.訪問リハ介護保険無.Checked = True, "無", "")) & "', " _
                                                & "訪問リハ結核='" & IIf(.訪問リハ結核有.Checked = True, "有", IIf(.訪問リハ結核無.Checked = True, "無", "")) & "', " _
                                                & "訪問リハ精神='" & IIf(.訪問リハ精神有.Checked = True, "有", IIf(.訪問リハ精神無.Checked = True, "無", "")) & "', " _
                                                & "訪問リハその他='" & IIf(.訪問リハその他有.Checked = True, "有", IIf(.訪問リハその他無.Checked = True, "無", "")) & "', " _
                                                & "訪問リハ本人負担額='" & IIf(.訪問リハ本人負担額.Text = "", 0, Val(.訪問リハ本人負担額.Text)) & "', " _
                                                & "通所介護介護保険='" & IIf(.通所介護介護保険有.Checked = True, "有", IIf(.通所介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "通所介護結核='" & IIf(.通所介護結核有.Checked = True, "有", IIf(.通所介護結核無.Checked = True, "無", "")) & "', " _
                                                & "通所介護精神='" & IIf(.通所介護精神有.Checked = True, "有", IIf(.通所介護精神無.Checked = True, "無", "")) & "', " _
                                                & "通所介護その他='" & IIf(.通所介護その他有.Checked = True, "有", IIf(.通所介護その他無.Checked = True, "無", "")) & "', " _
                                                & "通所介護本人負担額='" & IIf(.通所介護本人負担額.Text = "", 0, Val(.通所介護本人負担額.Text)) & "', " _
                                                & "通所リハ介護保険='" & IIf(.通所リハ介護保険有.Checked = True, "有", IIf(.通所リハ介護保険無.Checked = True, "無", "")) & "', " _
                                                & "通所リハ結核='" & IIf(.通所リハ結核有.Checked = True, "有", IIf(.通所リハ結核無.Checked = True, "無", "")) & "', " _
                                                & "通所リハ精神='" & IIf(.通所リハ精神有.Checked = True, "有", IIf(.通所リハ精神無.Checked = True, "無", "")) & "', " _
                                                & "通所リハその他='" & IIf(.通所リハその他有.Checked = True, "有", IIf(.通所リハその他無.Checked = True, "無", "")) & "', " _
                                                & "通所リハ本人負担額='" & IIf(.通所リハ本人負担額.Text = "", 0, Val(.通所リハ本人負担額.Text)) & "', " _
                                                & "居宅療養管理指導介護保険='" & IIf(.居宅療養管理指導介護保険有.Checked = True, "有", IIf(.居宅療養管理指導介護保険無.Checked = True, "無", "")) & "', " _
                                                & "居宅療養管理指導結核='" & IIf(.居宅療養管理指導結核有.Checked = True, "有", IIf(.居宅療養管理指導結核無.Checked = True, "無", "")) & "', " _
                                                & "居宅療養管理指導精神='" & IIf(.居宅療養管理指導精神有.Checked = True, "有", IIf(.居宅療養管理指導精神無.Checked = True, "無", "")) & "', " _
                                                & "居宅療養管理指導その他='" & IIf(.居宅療養管理指導その他有.Checked = True, "有", IIf(.居宅療養管理指導その他無.Checked = True, "無", "")) & "', " _
                                                & "居宅療養管理指導本人負担額='" & IIf(.居宅療養管理指導本人負担額.Text = "", 0, Val(.居宅療養管理指導本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' Added after CommandText is set and before execution. The text has
                            ' exactly one ?, so exactly one parameter is supplied, bound to the
                            ' month text.
                            oleCmd.Parameters.AddWithValue("@実施年月", .実施年月.Text)
                            ' No transaction applies here either: if the second statement fails,
                            ' this one stays applied.
                            oleCmd.ExecuteNonQuery()
                            ' Clears the month parameter so that the next statement, which has no
                            ' ? placeholder, runs with an empty parameter collection.
                            oleCmd.Parameters.Clear()
                            ' Second and final statement covers the short-stay, group-home,
                            ' facility and 居宅介護支援 detail fields, keyed on the same 整理番号 as the
                            ' first.
                            oleCmd.CommandText = "UPDATE 公費給付 SET 居宅介護支援='" & IIf(CheckBox16.Checked = True, 1, 0) & "', " _
                                                & "短期入所生活介護介護保険='" & IIf(.短期入所生活介護介護保険有.Checked = True, "有", IIf(.短期入所生活介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "短期入所生活介護結核='" & IIf(.短期入所生活介護結核有.Checked = True, "有", IIf(.短期入所生活介護結核無.Checked = True, "無", "")) & "', " _
                                                & "短期入所生活介護精神='" & IIf(.短期入所生活介護精神有.Checked = True, "有", IIf(.短期入所生活介護精神無.Checked = True, "無", "")) & "', " _
                                                & "短期入所生活介護その他='" & IIf(.短期入所生活介護その他有.Checked = True, "有", IIf(.短期入所生活介護その他無.Checked = True, "無", "")) & "', " _
                                                & "短期入所生活介護本人負担額='" & IIf(.短期入所生活介護本人負担額.Text = "", 0, Val(.短期入所生活介護本人負担額.Text)) & "', " _
                                                & "短期入所療養介護介護保険='" & IIf(.短期入所療養介護介護保険有.Checked = True, "有", IIf(.短期入所療養介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "短期入所療養介護結核='" & IIf(.短期入所療養介護結核有.Checked = True, "有", IIf(.短期入所療養介護結核無.Checked = True, "無", "")) & "', " _
                                                & "短期入所療養介護精神='" & IIf(.短期入所療養介護精神有.Checked = True, "有", IIf(.短期入所療養介護精神無.Checked = True, "無", "")) & "', " _
                                                & "短期入所療養介護その他='" & IIf(.短期入所療養介護その他有.Checked = True, "有", IIf(.短期入所療養介護その他無.Checked = True, "無", "")) & "', " _
                                                & "短期入所療養介護本人負担額='" & IIf(.短期入所療養介護本人負担額.Text = "", 0, Val(.短期入所療養介護本人負担額.Text)) & "', " _
                                                & "痴呆対応型共同生活介護介護保険='" & IIf(.痴呆対応型共同生活介護介護保険有.Checked = True, "有", IIf(.痴呆対応型共同生活介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "痴呆対応型共同生活介護結核='" & IIf(.痴呆対応型共同生活介護結核有.Checked = True, "有", IIf(.痴呆対応型共同生活介護結核無.Checked = True, "無", "")) & "', " _
                                                & "痴呆対応型共同生活介護精神='" & IIf(.痴呆対応型共同生活介護精神有.Checked = True, "有", IIf(.痴呆対応型共同生活介護精神無.Checked = True, "無", "")) & "', " _
                                                & "痴呆対応型共同生活介護その他='" & IIf(.痴呆対応型共同生活介護その他有.Checked = True, "有", IIf(.痴呆対応型共同生活介護その他無.Checked = True, "無", "")) & "', " _
                                                & "痴呆対応型共同生活介護本人負担額='" & IIf(.痴呆対応型共同生活介護本人負担額.Text = "", 0, Val(.痴呆対応型共同生活介護本人負担額.Text)) & "', " _
                                                & "特定施設入所者生活介護介護保険='" & IIf(.特定施設入所者生活介護介護保険有.Checked = True, "有", IIf(.特定施設入所者生活介護介護保険無.Checked = True, "無", "")) & "', " _
                                                & "特定施設入所者生活介護結核='" & IIf(.特定施設入所者生活介護結核有.Checked = True, "有", IIf(.特定施設入所者生活介護結核無.Checked = True, "無", "")) & "', " _
                                                & "特定施設入所者生活介護精神='" & IIf(.特定施設入所者生活介護精神有.Checked = True, "有", IIf(.特定施設入所者生活介護精神無.Checked = True, "無", "")) & "', " _
                                                & "特定施設入所者生活介護その他='" & IIf(.特定施設入所者生活介護その他有.Checked = True, "有", IIf(.特定施設入所者生活介護その他無.Checked = True, "無", "")) & "', " _
                                                & "特定施設入所者生活介護本人負担額='" & IIf(.特定施設入所者生活介護本人負担額.Text = "", 0, Val(.特定施設入所者生活介護本人負担額.Text)) & "', " _
                                                & "介護老人福祉施設介護保険='" & IIf(.介護老人福祉施設介護保険有.Checked = True, "有", IIf(.介護老人福祉施設介護保険無.Checked = True, "無", "")) & "', " _
                                                & "介護老人福祉施設結核='" & IIf(.介護老人福祉施設結核有.Checked = True, "有", IIf(.介護老人福祉施設結核無.Checked = True, "無", "")) & "', " _
                                                & "介護老人福祉施設精神='" & IIf(.介護老人福祉施設精神有.Checked = True, "有", IIf(.介護老人福祉施設精神無.Checked = True, "無", "")) & "', " _
                                                & "介護老人福祉施設その他='" & IIf(.介護老人福祉施設その他有.Checked = True, "有", IIf(.介護老人福祉施設その他無.Checked = True, "無", "")) & "', " _
                                                & "介護老人福祉施設本人負担額='" & IIf(.介護老人福祉施設本人負担額.Text = "", 0, Val(.介護老人福祉施設本人負担額.Text)) & "', " _
                                                & "介護老人保険施設介護保険='" & IIf(.介護老人保険施設介護保険有.Checked = True, "有", IIf(.介護老人保険施設介護保険無.Checked = True, "無", "")) & "', " _
                                                & "介護老人保険施設結核='" & IIf(.介護老人保険施設結核有.Checked = True, "有", IIf(.介護老人保険施設結核無.Checked = True, "無", "")) & "', " _
                                                & "介護老人保険施設精神='" & IIf(.介護老人保険施設精神有.Checked = True, "有", IIf(.介護老人保険施設精神無.Checked = True, "無", "")) & "', " _
                                                & "介護老人保険施設その他='" & IIf(.介護老人保健施設その他有.Checked = True, "有", IIf(.介護老人保健施設その他無.Checked = True, "無", "")) & "', " _
                                                & "介護老人保険施設本人負担額='" & IIf(.介護老人保険施設本人負担額.Text = "", 0, Val(.介護老人保険施設本人負担額.Text)) & "', " _
                                                & "介護療養型医療施設介護保険='" & IIf(.介護療養型医療施設介護保険有.Checked = True, "有", IIf(.介護療養型医療施設介護保険無.Checked = True, "無", "")) & "', " _
                                                & "介護療養型医療施設結核='" & IIf(.介護療養型医療施設結核有.Checked = True, "有", IIf(.介護療養型医療施設結核無.Checked = True, "無", "")) & "', " _
                                                & "介護療養型医療施設精神='" & IIf(.介護療養型医療施設精神有.Checked = True, "有", IIf(.介護療養型医療施設精神無.Checked = True, "無", "")) & "', " _
                                                & "介護療養型医療施設その他='" & IIf(.介護療養型医療施設その他有.Checked = True, "有", IIf(.介護療養型医療施設その他無.Checked = True, "無", "")) & "', " _
                                                & "介護療養型医療施設本人負担額='" & IIf(.介護療養型医療施設本人負担額.Text = "", 0, Val(.介護療養型医療施設本人負担額.Text)) & "', " _
                                                & "居宅介護支援介護保険='" & IIf(.居宅介護支援介護保険有.Checked = True, "有", IIf(.居宅介護支援介護保険無.Checked = True, "無", "")) & "', " _
                                                & "居宅介護支援結核='" & IIf(.居宅介護支援結核有.Checked = True, "有", IIf(.居宅介護支援結核無.Checked = True, "無", "")) & "', " _
                                                & "居宅介護支援精神='" & IIf(.居宅介護支援精神有.Checked = True, "有", IIf(.居宅介護支援精神無.Checked = True, "無", "")) & "', " _
                                                & "居宅介護支援その他='" & IIf(.居宅介護支援その他有.Checked = True, "有", IIf(.居宅介護支援その他無.Checked = True, "無", "")) & "', " _
                                                & "居宅介護支援本人負担額='" & IIf(.居宅介護支援本人負担額.Text = "", 0, Val(.居宅介護支援本人負担額.Text)) & "' " _
                                                & "WHERE 整理番号 =" & Val(提供サービス_実績フォロー.txt整理番号.Text)
                            ' As in the first branch, neither statement touches the
                            ' validity-period columns.
                            oleCmd.ExecuteNonQuery()

                        Catch ex As Exception
                            ' Same message and fall-through as the first branch's update failure,
                            ' so the handler continues to Me.Close.
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                    End Using
                End With
            End If
        End If
        ' Reached after both saves, including after an UPDATE failure that was only reported. It
        ' is skipped only by the Exit Sub in either insert path's Catch.
        Me.Close()
    End Sub
End Class
