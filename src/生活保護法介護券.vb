' Fills a public-assistance care voucher form when it loads. Identity and public-expense numbers
' are copied from the 利用者登録 form, and the single or combined box is set from the 公費給付適用区分 form.
' The 公費給付 record for the current 実施年月 and 整理番号 is then read through its own OleDb query. From the
' first matching row it sets sixteen service check boxes and sixteen 本人負担額 text boxes, and for
' each service whose flag is on, four 有/無 choices for 介護保険, 結核, 精神 and その他. When no row matches,
' only the amounts are set to 0 and every other control keeps its designer state.
Imports System.Data.OleDb
Partial Public Class 生活保護法介護券
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once as the form loads, and the order of steps matters. The query built below reads
    ''' 整理番号 and 実施年月, which are only filled from 利用者登録 when that form is visible. If it is not
    ''' visible, both text boxes keep whatever they already held, and the query uses those values as
    ''' they are.
    ''' </summary>
    Private Sub 生活保護法介護券_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads rows of the 公費給付 table into the typed dataset through the table adapter before any
        ' control on this form is filled.
        Me.公費給付TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.公費給付)
        Me.公費給付TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.公費給付)
        ' Values are copied only while 利用者登録 is visible. The 保険者番号 and 有効期間 lines inside the row
        ' branch further down read that form without this check.
        If 利用者登録.Visible = True Then
            整理番号.Text = 利用者登録.txt整理番号.Text
            実施年月.Text = 利用者登録.cbo実施年月.Text
            公費給付率.Text = IIf(Microsoft.VisualBasic.Left(利用者登録.txt公費1負担者番号.Text, 2) = 12, Val(利用者登録.txt公費1給付率.Text), Val(利用者登録.txt公費2給付率.Text))
            受給者番号.Text = IIf(Microsoft.VisualBasic.Left(利用者登録.txt公費1負担者番号.Text, 2) = 12, 利用者登録.txt公費1受給者番号.Text, 利用者登録.txt公費2受給者番号.Text)
            保険者番号.Text = IIf(利用者登録.保険者番号.Text = "", "", 利用者登録.保険者番号.Text)
            被保険者番号.Text = IIf(利用者登録.txt被保険者番号.Text = "", "", 利用者登録.txt被保険者番号.Text)
            ' Like the rate and 受給者番号 lines above, this takes public-expense slot 1 when the first
            ' two characters of slot 1's 負担者番号 compare equal to the number 12, and slot 2
            ' otherwise. For example, a number starting "12" takes slot 1 and one starting "25"
            ' takes slot 2. The two characters are converted to a number for the comparison, so a
            ' blank or non-numeric prefix raises a conversion error rather than falling to slot 2.
            ' The rate goes through Val, so a blank rate shows 0.
            txt公費負担者番号.Text = IIf(Microsoft.VisualBasic.Left(利用者登録.txt公費1負担者番号.Text, 2) = 12, 利用者登録.txt公費1負担者番号.Text, 利用者登録.txt公費2負担者番号.Text)
        End If
        ' LineShape3 is made visible on every load, whichever branches run below.
        LineShape3.Visible = True
        ' Reads the option button on the 公費給付適用区分 form: when opt公費適用区分2 is checked the 単独 box is
        ' ticked, otherwise the 併用 box is. Only one of the two boxes is set here; the other keeps
        ' its designer state.
        If 公費給付適用区分.opt公費適用区分2.Checked = True Then
            chk単独.Checked = True
        Else
            chk併用.Checked = True
        End If


        ' The connection string names a fixed Jet 4.0 .mdb path, so data is found only when the
        ' database sits at exactly that location. Jet 4.0 is a 32-bit provider, so the process
        ' must run as 32-bit for Open to succeed.
        Dim db_cnn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        db_cnn.Open()

        ' The 実施年月 filter is a positional ? parameter, while 整理番号 is appended as the number Val
        ' returns: text "00123" becomes 123, "12abc" becomes 12, and a blank box becomes 0. OleDb
        ' binds parameters by position, so the name used on the next line does not matter, only
        ' that exactly one parameter is added for the single ?.
        Dim db_adp As New OleDb.OleDbDataAdapter("SELECT 公費給付.* FROM 公費給付 WHERE 公費給付.実施年月=? AND 公費給付.整理番号=" & Val(整理番号.Text), db_cnn)
        db_adp.SelectCommand.Parameters.AddWithValue("@実施年月", 実施年月.Text)
        Dim db_dtb As New DataTable
        ' Fill copies every matching row into the table, but everything below reads only row 0. If
        ' several rows share this 実施年月 and 整理番号, the others are ignored.
        db_adp.Fill(db_dtb)
        ' With a row, the flags, the 無 defaults, the amounts, 保険者番号 and both 有効期間 boxes are
        ' filled. Each amount column that is NULL or empty shows "0", while a value such as 1500
        ' shows "1500". Without a row, only the sixteen amounts are set to 0.
        If db_dtb.Rows.Count > 0 Then
            ' Each flag column's text becomes a Boolean through IIf's condition. A Yes/No column
            ' gives "True" or "False", and numeric text such as "-1" or "0" also converts. A NULL
            ' flag gives an empty string, which cannot be converted to Boolean and raises an
            ' error.
            CheckBox1.Checked = IIf(db_dtb(0)("訪問介護").ToString, True, False)
            CheckBox2.Checked = IIf(db_dtb(0)("訪問入浴介護").ToString, True, False)
            CheckBox3.Checked = IIf(db_dtb(0)("福祉用具貸与").ToString, True, False)
            CheckBox4.Checked = IIf(db_dtb(0)("訪問リハ").ToString, True, False)
            CheckBox5.Checked = IIf(db_dtb(0)("訪問看護").ToString, True, False)
            CheckBox6.Checked = IIf(db_dtb(0)("通所介護").ToString, True, False)
            CheckBox7.Checked = IIf(db_dtb(0)("通所リハ").ToString, True, False)
            CheckBox8.Checked = IIf(db_dtb(0)("居宅療養管理指導").ToString, True, False)
            CheckBox9.Checked = IIf(db_dtb(0)("短期入所生活介護").ToString, True, False)
            CheckBox10.Checked = IIf(db_dtb(0)("短期入所療養介護").ToString, True, False)
            ' CheckBox1 to CheckBox16 map by position to the sixteen flag columns; for example,
            ' CheckBox11 takes 痴呆対応型共同生活介護. The amount boxes and the 有/無 blocks below use the same
            ' sixteen service names.
            CheckBox11.Checked = IIf(db_dtb(0)("痴呆対応型共同生活介護").ToString, True, False)
            CheckBox12.Checked = IIf(db_dtb(0)("特定施設入所者生活介護").ToString, True, False)
            CheckBox13.Checked = IIf(db_dtb(0)("介護老人福祉施設").ToString, True, False)
            CheckBox14.Checked = IIf(db_dtb(0)("介護老人保健施設").ToString, True, False)
            CheckBox15.Checked = IIf(db_dtb(0)("介護療養型医療施設").ToString, True, False)
            CheckBox16.Checked = IIf(db_dtb(0)("居宅介護支援").ToString, True, False)
            ' Checks all 64 無 controls, 16 services times the four categories, before the second
            ' pass. That pass only visits services whose flag is True, so this block is what
            ' leaves 無 shown on the services that are off. Without it, those services would keep
            ' whatever state the designer gave them.
            Me.訪問介護介護保険無.Checked = True
            Me.訪問介護結核無.Checked = True
            Me.訪問介護精神無.Checked = True
            Me.訪問介護その他無.Checked = True
            Me.訪問入浴介護介護保険無.Checked = True
            Me.訪問入浴介護結核無.Checked = True
            Me.訪問入浴介護精神無.Checked = True
            Me.訪問入浴介護その他無.Checked = True
            Me.福祉用具貸与介護保険無.Checked = True
            Me.福祉用具貸与結核無.Checked = True
            Me.福祉用具貸与精神無.Checked = True
            Me.福祉用具貸与その他無.Checked = True
            Me.訪問看護介護保険無.Checked = True
            Me.訪問看護結核無.Checked = True
            Me.訪問看護精神無.Checked = True
            Me.訪問看護その他無.Checked = True
            Me.訪問リハ介護保険無.Checked = True
            Me.訪問リハ結核無.Checked = True
            Me.訪問リハ精神無.Checked = True
            Me.訪問リハその他無.Checked = True
            Me.通所介護介護保険無.Checked = True
            Me.通所介護結核無.Checked = True
            Me.通所介護精神無.Checked = True
            Me.通所介護その他無.Checked = True
            Me.通所リハ介護保険無.Checked = True
            Me.通所リハ結核無.Checked = True
            Me.通所リハ精神無.Checked = True
            Me.通所リハその他無.Checked = True
            Me.居宅療養管理指導介護保険無.Checked = True
            Me.居宅療養管理指導結核無.Checked = True
            Me.居宅療養管理指導精神無.Checked = True
            Me.居宅療養管理指導その他無.Checked = True
            Me.短期入所生活介護介護保険無.Checked = True
            Me.短期入所生活介護結核無.Checked = True
            Me.短期入所生活介護精神無.Checked = True
            Me.短期入所生活介護その他無.Checked = True
            Me.短期入所療養介護介護保険無.Checked = True
            Me.短期入所療養介護結核無.Checked = True
            Me.短期入所療養介護精神無.Checked = True
            Me.短期入所療養介護その他無.Checked = True
            Me.痴呆対応型共同生活介護介護保険無.Checked = True
            Me.痴呆対応型共同生活介護結核無.Checked = True
            Me.痴呆対応型共同生活介護精神無.Checked = True
            Me.痴呆対応型共同生活介護その他無.Checked = True
            Me.特定施設入所者生活介護介護保険無.Checked = True
            Me.特定施設入所者生活介護結核無.Checked = True
            Me.特定施設入所者生活介護精神無.Checked = True
            Me.特定施設入所者生活介護その他無.Checked = True
            Me.介護老人福祉施設介護保険無.Checked = True
            Me.介護老人福祉施設結核無.Checked = True
            Me.介護老人福祉施設精神無.Checked = True
            Me.介護老人福祉施設その他無.Checked = True
            ' These three controls use the spelling 介護老人保険施設, while the その他 control three lines
            ' below uses 介護老人保健施設. Each name has to stay exactly as the designer declares it.
            Me.介護老人保険施設介護保険無.Checked = True
            Me.介護老人保険施設結核無.Checked = True
            Me.介護老人保険施設精神無.Checked = True
            Me.介護老人保健施設その他無.Checked = True
            Me.介護療養型医療施設介護保険無.Checked = True
            Me.介護療養型医療施設結核無.Checked = True
            Me.介護療養型医療施設精神無.Checked = True
            Me.介護療養型医療施設その他無.Checked = True
            Me.居宅介護支援介護保険無.Checked = True
            Me.居宅介護支援結核無.Checked = True
            Me.居宅介護支援精神無.Checked = True
            Me.居宅介護支援その他無.Checked = True
            訪問介護本人負担額.Text = IIf(db_dtb(0)("訪問介護本人負担額").ToString = "", 0, db_dtb(0)("訪問介護本人負担額").ToString)
            訪問入浴介護本人負担額.Text = IIf(db_dtb(0)("訪問入浴介護本人負担額").ToString = "", 0, db_dtb(0)("訪問入浴介護本人負担額").ToString)
            福祉用具貸与本人負担額.Text = IIf(db_dtb(0)("福祉用具貸与本人負担額").ToString = "", 0, db_dtb(0)("福祉用具貸与本人負担額").ToString)
            訪問看護本人負担額.Text = IIf(db_dtb(0)("訪問看護本人負担額").ToString = "", 0, db_dtb(0)("訪問看護本人負担額").ToString)
            訪問リハ本人負担額.Text = IIf(db_dtb(0)("訪問リハ本人負担額").ToString = "", 0, db_dtb(0)("訪問リハ本人負担額").ToString)
            通所介護本人負担額.Text = IIf(db_dtb(0)("通所介護本人負担額").ToString = "", 0, db_dtb(0)("通所介護本人負担額").ToString)
            通所リハ本人負担額.Text = IIf(db_dtb(0)("通所リハ本人負担額").ToString = "", 0, db_dtb(0)("通所リハ本人負担額").ToString)
            居宅療養管理指導本人負担額.Text = IIf(db_dtb(0)("居宅療養管理指導本人負担額").ToString = "", 0, db_dtb(0)("居宅療養管理指導本人負担額").ToString)
            短期入所生活介護本人負担額.Text = IIf(db_dtb(0)("短期入所生活介護本人負担額").ToString = "", 0, db_dtb(0)("短期入所生活介護本人負担額").ToString)
            短期入所療養介護本人負担額.Text = IIf(db_dtb(0)("短期入所療養介護本人負担額").ToString = "", 0, db_dtb(0)("短期入所療養介護本人負担額").ToString)
            痴呆対応型共同生活介護本人負担額.Text = IIf(db_dtb(0)("痴呆対応型共同生活介護本人負担額").ToString = "", 0, db_dtb(0)("痴呆対応型共同生活介護本人負担額").ToString)
            特定施設入所者生活介護本人負担額.Text = IIf(db_dtb(0)("特定施設入所者生活介護本人負担額").ToString = "", 0, db_dtb(0)("特定施設入所者生活介護本人負担額").ToString)
            介護老人福祉施設本人負担額.Text = IIf(db_dtb(0)("介護老人福祉施設本人負担額").ToString = "", 0, db_dtb(0)("介護老人福祉施設本人負担額").ToString)
            介護老人保険施設本人負担額.Text = IIf(db_dtb(0)("介護老人保険施設本人負担額").ToString = "", 0, db_dtb(0)("介護老人保険施設本人負担額").ToString)
            介護療養型医療施設本人負担額.Text = IIf(db_dtb(0)("介護療養型医療施設本人負担額").ToString = "", 0, db_dtb(0)("介護療養型医療施設本人負担額").ToString)
            居宅介護支援本人負担額.Text = IIf(db_dtb(0)("居宅介護支援本人負担額").ToString = "", 0, db_dtb(0)("居宅介護支援本人負担額").ToString)

            保険者番号.Text = 利用者登録.保険者番号.Text
            有効期間1.Text = 利用者登録.txt認定有効期間開始.Text
            有効期間2.Text = 利用者登録.txt認定有効期間終了.Text
        Else
            訪問介護本人負担額.Text = 0
            訪問入浴介護本人負担額.Text = 0
            福祉用具貸与本人負担額.Text = 0
            訪問看護本人負担額.Text = 0
            訪問リハ本人負担額.Text = 0
            通所介護本人負担額.Text = 0
            通所リハ本人負担額.Text = 0
            居宅療養管理指導本人負担額.Text = 0
            短期入所生活介護本人負担額.Text = 0
            短期入所療養介護本人負担額.Text = 0
            痴呆対応型共同生活介護本人負担額.Text = 0
            特定施設入所者生活介護本人負担額.Text = 0
            介護老人福祉施設本人負担額.Text = 0
            介護老人保険施設本人負担額.Text = 0
            介護療養型医療施設本人負担額.Text = 0
            居宅介護支援本人負担額.Text = 0
        End If
        ' Second pass over the same row 0. For each service whose flag is on, four 有/無 choices are
        ' set from the detail columns. A service whose flag is off is skipped entirely and keeps
        ' the 無 set in the first pass.
        If db_dtb.Rows.Count > 0 Then
            ' This block compares the flag's text with True, while the later blocks compare the
            ' column value itself. Both forms convert to Boolean, so "True" or -1 enters the block
            ' and "False" or 0 skips it.
            If db_dtb(0)("訪問介護").ToString = True Then
                ' IsDBNull is checked before the comparison with "有", so that comparison never
                ' runs on a NULL column. NULL and any text other than "有", such as "無" or a blank,
                ' both end with 無 checked.
                If Not IsDBNull(db_dtb(0)("訪問介護介護保険")) Then
                    ' Only text equal to "有" selects 有. Text with extra spaces, or any other
                    ' marker, falls to 無.
                    If db_dtb(0)("訪問介護介護保険") = "有" Then
                        訪問介護介護保険有.Checked = True
                    Else
                        訪問介護介護保険無.Checked = True

                    End If
                Else
                    訪問介護介護保険無.Checked = True
                End If
                ' Same pattern for the 結核 column. Each of the four categories is decided on its
                ' own, so 介護保険 = "有" with 結核 = NULL gives 有 for the first and 無 for the second.
                If Not IsDBNull(db_dtb(0)("訪問介護結核")) Then
                    If db_dtb(0)("訪問介護結核") = "有" Then
                        訪問介護結核有.Checked = True
                    Else
                        訪問介護結核無.Checked = True

                    End If
                Else
                    訪問介護結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問介護精神")) Then
                    If db_dtb(0)("訪問介護精神") = "有" Then
                        訪問介護精神有.Checked = True
                    Else
                        訪問介護精神無.Checked = True
                    End If
                Else
                    訪問介護精神無.Checked = True
                End If
                ' The その他 column completes the four categories for 訪問介護, and the same four
                ' suffixes repeat for every service below.
                If Not IsDBNull(db_dtb(0)("訪問介護その他")) Then
                    If db_dtb(0)("訪問介護その他") = "有" Then
                        訪問介護その他有.Checked = True
                    Else
                        訪問介護その他無.Checked = True
                    End If
                Else
                    訪問介護その他無.Checked = True
                End If
            End If

            ' From here on, each service is read by comparing the column value directly with True.
            ' A row where 訪問入浴介護 is False leaves its four 無 choices from the first pass untouched.
            If db_dtb(0)("訪問入浴介護") = True Then
                If Not IsDBNull(db_dtb(0)("訪問入浴介護介護保険")) Then
                    If db_dtb(0)("訪問入浴介護介護保険") = "有" Then
                        訪問入浴介護介護保険有.Checked = True
                    Else
                        訪問入浴介護介護保険無.Checked = True

                    End If
                Else
                    訪問入浴介護介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問入浴介護結核")) Then
                    If db_dtb(0)("訪問入浴介護結核") = "有" Then
                        訪問入浴介護結核有.Checked = True
                    Else
                        訪問入浴介護結核無.Checked = True

                    End If
                Else
                    訪問入浴介護結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問入浴介護精神")) Then
                    If db_dtb(0)("訪問入浴介護精神") = "有" Then
                        訪問入浴介護精神有.Checked = True
                    Else
                        訪問入浴介護精神無.Checked = True

                    End If
                Else
                    訪問入浴介護精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問入浴介護その他")) Then
                    If db_dtb(0)("訪問入浴介護その他") = "有" Then
                        訪問入浴介護その他有.Checked = True
                    Else
                        訪問入浴介護その他無.Checked = True

                    End If
                Else
                    訪問入浴介護その他無.Checked = True
                End If
            End If

            ' Every detail column name is the flag column name plus one of the suffixes 介護保険, 結核,
            ' 精神 or その他. Reading a column that is missing from the table raises an error here
            ' whenever the flag is True.
            If db_dtb(0)("福祉用具貸与") = True Then
                If Not IsDBNull(db_dtb(0)("福祉用具貸与介護保険")) Then
                    If db_dtb(0)("福祉用具貸与介護保険") = "有" Then
                        福祉用具貸与介護保険有.Checked = True
                    Else
                        福祉用具貸与介護保険無.Checked = True
                    End If
                Else
                    福祉用具貸与介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("福祉用具貸与結核")) Then
                    If db_dtb(0)("福祉用具貸与結核") = "有" Then
                        福祉用具貸与結核有.Checked = True
                    Else
                        福祉用具貸与結核無.Checked = True

                    End If
                Else
                    福祉用具貸与結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("福祉用具貸与精神")) Then
                    If db_dtb(0)("福祉用具貸与精神") = "有" Then
                        福祉用具貸与精神有.Checked = True
                    Else
                        福祉用具貸与精神無.Checked = True
                    End If
                Else
                    福祉用具貸与精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("福祉用具貸与その他")) Then
                    If db_dtb(0)("福祉用具貸与その他") = "有" Then
                        福祉用具貸与その他有.Checked = True
                    Else
                        福祉用具貸与その他無.Checked = True

                    End If
                Else
                    福祉用具貸与その他無.Checked = True
                End If
            End If

            ' The check boxes above put 訪問リハ before 訪問看護 (CheckBox4, CheckBox5), but this pass,
            ' like the amounts, handles 訪問看護 first. The order does not change the result, because
            ' each block writes only its own service's controls.
            If db_dtb(0)("訪問看護") = True Then
                If Not IsDBNull(db_dtb(0)("訪問看護介護保険")) Then
                    If db_dtb(0)("訪問看護介護保険") = "有" Then
                        訪問看護介護保険有.Checked = True
                    Else
                        訪問看護介護保険無.Checked = True

                    End If
                Else
                    訪問看護介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問看護結核")) Then
                    If db_dtb(0)("訪問看護結核") = "有" Then
                        訪問看護結核有.Checked = True
                    Else
                        訪問看護結核無.Checked = True

                    End If
                Else
                    訪問看護結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問看護精神")) Then
                    If db_dtb(0)("訪問看護精神") = "有" Then
                        訪問看護精神有.Checked = True
                    Else
                        訪問看護精神無.Checked = True

                    End If
                Else
                    訪問看護精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問看護その他")) Then
                    If db_dtb(0)("訪問看護その他") = "有" Then
                        訪問看護その他有.Checked = True
                    Else
                        訪問看護その他無.Checked = True
                    End If
                Else
                    訪問看護その他無.Checked = True
                End If
            End If

            ' Worked case: 訪問リハ = True, with 訪問リハ精神 = "有" and the other three detail columns NULL.
            ' This ends with 精神有 checked and 介護保険, 結核 and その他 left on 無.
            If db_dtb(0)("訪問リハ") = True Then
                If Not IsDBNull(db_dtb(0)("訪問リハ介護保険")) Then
                    If db_dtb(0)("訪問リハ介護保険") = "有" Then
                        訪問リハ介護保険有.Checked = True
                    Else
                        訪問リハ介護保険無.Checked = True

                    End If
                Else
                    訪問リハ介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問リハ結核")) Then
                    If db_dtb(0)("訪問リハ結核") = "有" Then
                        訪問リハ結核有.Checked = True
                    Else
                        訪問リハ結核無.Checked = True

                    End If
                Else
                    訪問リハ結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問リハ精神")) Then
                    If db_dtb(0)("訪問リハ精神") = "有" Then
                        訪問リハ精神有.Checked = True
                    Else
                        訪問リハ精神無.Checked = True

                    End If
                Else
                    訪問リハ精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("訪問リハその他")) Then
                    If db_dtb(0)("訪問リハその他") = "有" Then
                        訪問リハその他有.Checked = True
                    Else
                        訪問リハその他無.Checked = True
                    End If
                Else
                    訪問リハその他無.Checked = True
                End If
            End If

            ' When 通所介護 is False, none of its four detail columns are read, so even a stored "有"
            ' is never shown; the flag alone gates the block.
            If db_dtb(0)("通所介護") = True Then
                If Not IsDBNull(db_dtb(0)("通所介護介護保険")) Then
                    If db_dtb(0)("通所介護介護保険") = "有" Then
                        通所介護介護保険有.Checked = True
                    Else
                        通所介護介護保険無.Checked = True
                    End If
                Else
                    通所介護介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("通所介護結核")) Then
                    If db_dtb(0)("通所介護結核") = "有" Then
                        通所介護結核有.Checked = True
                    Else
                        通所介護結核無.Checked = True

                    End If
                Else
                    通所介護結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("通所介護精神")) Then
                    If db_dtb(0)("通所介護精神") = "有" Then
                        通所介護精神有.Checked = True
                    Else
                        通所介護精神無.Checked = True

                    End If
                Else
                    通所介護精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("通所介護その他")) Then
                    If db_dtb(0)("通所介護その他") = "有" Then
                        通所介護その他有.Checked = True
                    Else
                        通所介護その他無.Checked = True
                    End If
                Else
                    通所介護その他無.Checked = True
                End If
            End If

            ' 通所リハ's four choices come from row 0 only, the same as every other service, and are
            ' independent of the amount already written to 通所リハ本人負担額.
            If db_dtb(0)("通所リハ") = True Then
                If Not IsDBNull(db_dtb(0)("通所リハ介護保険")) Then
                    If db_dtb(0)("通所リハ介護保険") = "有" Then
                        通所リハ介護保険有.Checked = True
                    Else
                        通所リハ介護保険無.Checked = True

                    End If
                Else
                    通所リハ介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("通所リハ結核")) Then
                    If db_dtb(0)("通所リハ結核") = "有" Then
                        通所リハ結核有.Checked = True
                    Else
                        通所リハ結核無.Checked = True

                    End If
                Else
                    通所リハ結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("通所リハ精神")) Then
                    If db_dtb(0)("通所リハ精神") = "有" Then
                        通所リハ精神有.Checked = True
                    Else
                        通所リハ精神無.Checked = True
                    End If
                Else
                    通所リハ精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("通所リハその他")) Then
                    If db_dtb(0)("通所リハその他") = "有" Then
                        通所リハその他有.Checked = True
                    Else
                        通所リハその他無.Checked = True
                    End If
                Else
                    通所リハその他無.Checked = True
                End If
            End If

            ' 居宅療養管理指導 feeds CheckBox8 above from the same flag column, so the box is ticked
            ' exactly when this block runs.
            If db_dtb(0)("居宅療養管理指導") = True Then
                If Not IsDBNull(db_dtb(0)("居宅療養管理指導介護保険")) Then
                    If db_dtb(0)("居宅療養管理指導介護保険") = "有" Then
                        居宅療養管理指導介護保険有.Checked = True
                    Else
                        居宅療養管理指導介護保険無.Checked = True
                    End If
                Else
                    居宅療養管理指導介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("居宅療養管理指導結核")) Then
                    If db_dtb(0)("居宅療養管理指導結核") = "有" Then
                        居宅療養管理指導結核有.Checked = True
                    Else
                        居宅療養管理指導結核無.Checked = True
                    End If
                Else
                    居宅療養管理指導結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("居宅療養管理指導精神")) Then
                    If db_dtb(0)("居宅療養管理指導精神") = "有" Then
                        居宅療養管理指導精神有.Checked = True
                    Else
                        居宅療養管理指導精神無.Checked = True

                    End If
                Else
                    居宅療養管理指導精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("居宅療養管理指導その他")) Then
                    If db_dtb(0)("居宅療養管理指導その他") = "有" Then
                        居宅療養管理指導その他有.Checked = True
                    Else
                        居宅療養管理指導その他無.Checked = True

                    End If
                Else
                    居宅療養管理指導その他無.Checked = True
                End If
            End If

            ' 短期入所生活介護 (CheckBox9) and 短期入所療養介護 (CheckBox10, next block) are separate flags with
            ' separate detail columns. A row may have either, both or neither turned on.
            If db_dtb(0)("短期入所生活介護") = True Then
                If Not IsDBNull(db_dtb(0)("短期入所生活介護介護保険")) Then
                    If db_dtb(0)("短期入所生活介護介護保険") = "有" Then
                        短期入所生活介護介護保険有.Checked = True
                    Else
                        短期入所生活介護介護保険無.Checked = True

                    End If
                Else
                    短期入所生活介護介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("短期入所生活介護結核")) Then
                    If db_dtb(0)("短期入所生活介護結核") = "有" Then
                        短期入所生活介護結核有.Checked = True
                    Else
                        短期入所生活介護結核無.Checked = True

                    End If
                Else
                    短期入所生活介護結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("短期入所生活介護精神")) Then
                    If db_dtb(0)("短期入所生活介護精神") = "有" Then
                        短期入所生活介護精神有.Checked = True
                    Else
                        短期入所生活介護精神無.Checked = True
                    End If
                Else
                    短期入所生活介護精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("短期入所生活介護その他")) Then
                    If db_dtb(0)("短期入所生活介護その他") = "有" Then
                        短期入所生活介護その他有.Checked = True
                    Else
                        短期入所生活介護その他無.Checked = True
                    End If
                Else
                    短期入所生活介護その他無.Checked = True
                End If
            End If

            ' Worked case: 短期入所療養介護結核 = "無" ends with 結核無 checked, exactly as a NULL column would.
            If db_dtb(0)("短期入所療養介護") = True Then
                If Not IsDBNull(db_dtb(0)("短期入所療養介護介護保険")) Then
                    If db_dtb(0)("短期入所療養介護介護保険") = "有" Then
                        短期入所療養介護介護保険有.Checked = True
                    Else
                        短期入所療養介護介護保険無.Checked = True

                    End If
                Else
                    短期入所療養介護介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("短期入所療養介護結核")) Then
                    If db_dtb(0)("短期入所療養介護結核") = "有" Then
                        短期入所療養介護結核有.Checked = True
                    Else
                        短期入所療養介護結核無.Checked = True

                    End If
                Else
                    短期入所療養介護結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("短期入所療養介護精神")) Then
                    If db_dtb(0)("短期入所療養介護精神") = "有" Then
                        短期入所療養介護精神有.Checked = True
                    Else
                        短期入所療養介護精神無.Checked = True
                    End If
                Else
                    短期入所療養介護精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("短期入所療養介護その他")) Then
                    If db_dtb(0)("短期入所療養介護その他") = "有" Then
                        短期入所療養介護その他有.Checked = True
                    Else
                        短期入所療養介護その他無.Checked = True
                    End If
                Else
                    短期入所療養介護その他無.Checked = True
                End If
            End If

            ' 痴呆対応型共同生活介護 is spelled the same in the flag column, the four detail columns and the
            ' control names, so it needs no special mapping.
            If db_dtb(0)("痴呆対応型共同生活介護") = True Then
                If Not IsDBNull(db_dtb(0)("痴呆対応型共同生活介護介護保険")) Then
                    If db_dtb(0)("痴呆対応型共同生活介護介護保険") = "有" Then
                        痴呆対応型共同生活介護介護保険有.Checked = True
                    Else
                        痴呆対応型共同生活介護介護保険無.Checked = True

                    End If
                Else
                    痴呆対応型共同生活介護介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("痴呆対応型共同生活介護結核")) Then
                    If db_dtb(0)("痴呆対応型共同生活介護結核") = "有" Then
                        痴呆対応型共同生活介護結核有.Checked = True
                    Else
                        痴呆対応型共同生活介護結核無.Checked = True
                    End If
                Else
                    痴呆対応型共同生活介護結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("痴呆対応型共同生活介護精神")) Then
                    If db_dtb(0)("痴呆対応型共同生活介護精神") = "有" Then
                        痴呆対応型共同生活介護精神有.Checked = True
                    Else
                        痴呆対応型共同生活介護精神無.Checked = True

                    End If
                Else
                    痴呆対応型共同生活介護精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("痴呆対応型共同生活介護その他")) Then
                    If db_dtb(0)("痴呆対応型共同生活介護その他") = "有" Then
                        痴呆対応型共同生活介護その他有.Checked = True
                    Else
                        痴呆対応型共同生活介護その他無.Checked = True
                    End If
                Else
                    痴呆対応型共同生活介護その他無.Checked = True
                End If
            End If

            ' 特定施設入所者生活介護 matches CheckBox12 and the box 特定施設入所者生活介護本人負担額. Only the 有/無 choices
            ' are set here; the amount was already filled in the first pass.
            If db_dtb(0)("特定施設入所者生活介護") = True Then
                If Not IsDBNull(db_dtb(0)("特定施設入所者生活介護介護保険")) Then
                    If db_dtb(0)("特定施設入所者生活介護介護保険") = "有" Then
                        特定施設入所者生活介護介護保険有.Checked = True
                    Else
                        特定施設入所者生活介護介護保険無.Checked = True

                    End If
                Else
                    特定施設入所者生活介護介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("特定施設入所者生活介護結核")) Then
                    If db_dtb(0)("特定施設入所者生活介護結核") = "有" Then
                        特定施設入所者生活介護結核有.Checked = True
                    Else
                        特定施設入所者生活介護結核無.Checked = True

                    End If
                Else
                    特定施設入所者生活介護結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("特定施設入所者生活介護精神")) Then
                    If db_dtb(0)("特定施設入所者生活介護精神") = "有" Then
                        特定施設入所者生活介護精神有.Checked = True
                    Else
                        特定施設入所者生活介護精神無.Checked = True
                    End If
                Else
                    特定施設入所者生活介護精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("特定施設入所者生活介護その他")) Then
                    If db_dtb(0)("特定施設入所者生活介護その他") = "有" Then
                        特定施設入所者生活介護その他有.Checked = True
                    Else
                        特定施設入所者生活介護その他無.Checked = True
                    End If
                Else
                    特定施設入所者生活介護その他無.Checked = True
                End If
            End If

            ' For 介護老人福祉施設, the flag column, the detail columns and the controls all share one
            ' spelling, unlike the next block.
            If db_dtb(0)("介護老人福祉施設") = True Then
                If Not IsDBNull(db_dtb(0)("介護老人福祉施設介護保険")) Then
                    If db_dtb(0)("介護老人福祉施設介護保険") = "有" Then
                        介護老人福祉施設介護保険有.Checked = True
                    Else
                        介護老人福祉施設介護保険無.Checked = True

                    End If
                Else
                    介護老人福祉施設介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("介護老人福祉施設結核")) Then
                    If db_dtb(0)("介護老人福祉施設結核") = "有" Then
                        介護老人福祉施設結核有.Checked = True
                    Else
                        介護老人福祉施設結核無.Checked = True

                    End If
                Else
                    介護老人福祉施設結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("介護老人福祉施設精神")) Then
                    If db_dtb(0)("介護老人福祉施設精神") = "有" Then
                        介護老人福祉施設精神有.Checked = True
                    Else
                        介護老人福祉施設精神無.Checked = True

                    End If
                Else
                    介護老人福祉施設精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("介護老人福祉施設その他")) Then
                    If db_dtb(0)("介護老人福祉施設その他") = "有" Then
                        介護老人福祉施設その他有.Checked = True
                    Else
                        介護老人福祉施設その他無.Checked = True

                    End If
                Else
                    介護老人福祉施設その他無.Checked = True
                End If
            End If

            ' The flag is read from the column 介護老人保健施設, but the four detail columns are named
            ' with 介護老人保険施設. Three control pairs use 保険 and the その他 pair uses 保健. Each name must
            ' match the table or the designer exactly, or the lookup fails when the flag is True.
            If db_dtb(0)("介護老人保健施設") = True Then
                If Not IsDBNull(db_dtb(0)("介護老人保険施設介護保険")) Then
                    If db_dtb(0)("介護老人保険施設介護保険") = "有" Then
                        介護老人保険施設介護保険有.Checked = True
                    Else
                        介護老人保険施設介護保険無.Checked = True

                    End If
                Else
                    介護老人保険施設介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("介護老人保険施設結核")) Then
                    If db_dtb(0)("介護老人保険施設結核") = "有" Then
                        介護老人保険施設結核有.Checked = True
                    Else
                        介護老人保険施設結核無.Checked = True

                    End If
                Else
                    介護老人保険施設結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("介護老人保険施設精神")) Then
                    If db_dtb(0)("介護老人保険施設精神") = "有" Then
                        介護老人保険施設精神有.Checked = True
                    Else
                        介護老人保険施設精神無.Checked = True

                    End If
                Else
                    介護老人保険施設精神無.Checked = True
                End If
                ' Reads the 保険-spelled その他 column but writes the 保健-spelled その他 controls, the same
                ' control names the first pass used.
                If Not IsDBNull(db_dtb(0)("介護老人保険施設その他")) Then
                    If db_dtb(0)("介護老人保険施設その他") = "有" Then
                        介護老人保健施設その他有.Checked = True
                    Else
                        介護老人保健施設その他無.Checked = True

                    End If
                Else
                    介護老人保健施設その他無.Checked = True
                End If
            End If


            ' Worked case: with the flag True and all four detail columns "有", all four 有 controls
            ' for 介護療養型医療施設 are checked.
            If db_dtb(0)("介護療養型医療施設") = True Then
                If Not IsDBNull(db_dtb(0)("介護療養型医療施設介護保険")) Then
                    If db_dtb(0)("介護療養型医療施設介護保険") = "有" Then
                        介護療養型医療施設介護保険有.Checked = True
                    Else
                        介護療養型医療施設介護保険無.Checked = True
                    End If
                Else
                    介護療養型医療施設介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("介護療養型医療施設結核")) Then
                    If db_dtb(0)("介護療養型医療施設結核") = "有" Then
                        介護療養型医療施設結核有.Checked = True
                    Else
                        介護療養型医療施設結核無.Checked = True
                    End If
                Else
                    介護療養型医療施設結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("介護療養型医療施設精神")) Then
                    If db_dtb(0)("介護療養型医療施設精神") = "有" Then
                        介護療養型医療施設精神有.Checked = True
                    Else
                        介護療養型医療施設精神無.Checked = True
                    End If
                Else
                    介護療養型医療施設精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("介護療養型医療施設その他")) Then
                    If db_dtb(0)("介護療養型医療施設その他") = "有" Then
                        介護療養型医療施設その他有.Checked = True
                    Else
                        介護療養型医療施設その他無.Checked = True

                    End If
                Else
                    介護療養型医療施設その他無.Checked = True
                End If
            End If


            ' 居宅介護支援 is the last of the sixteen services. After this block the form reflects the
            ' flags, choices and amounts of row 0.
            If db_dtb(0)("居宅介護支援") = True Then
                If Not IsDBNull(db_dtb(0)("居宅介護支援介護保険")) Then
                    If db_dtb(0)("居宅介護支援介護保険") = "有" Then
                        居宅介護支援介護保険有.Checked = True
                    Else
                        居宅介護支援介護保険無.Checked = True
                    End If
                Else
                    居宅介護支援介護保険無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("居宅介護支援結核")) Then
                    If db_dtb(0)("居宅介護支援結核") = "有" Then
                        居宅介護支援結核有.Checked = True
                    Else
                        居宅介護支援結核無.Checked = True
                    End If
                Else
                    居宅介護支援結核無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("居宅介護支援精神")) Then
                    If db_dtb(0)("居宅介護支援精神") = "有" Then
                        居宅介護支援精神有.Checked = True
                    Else
                        居宅介護支援精神無.Checked = True
                    End If
                Else
                    居宅介護支援精神無.Checked = True
                End If
                If Not IsDBNull(db_dtb(0)("居宅介護支援その他")) Then
                    If db_dtb(0)("居宅介護支援その他") = "有" Then
                        居宅介護支援その他有.Checked = True
                    Else
                        居宅介護支援その他無.Checked = True
                    End If
                Else
                    居宅介護支援その他無.Checked = True
                End If
            End If
        End If
        SW = True
        ' Refresh invalidates the form and its child controls and repaints them at once, so the
        ' values set above are drawn immediately.
        Me.Refresh()
        'コンテキストヘルプファイルの設定
        HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
        'コントロールにコンテキストヘルプを表示
        HelpProvider1.SetShowHelp(Me, True)
    End Sub

End Class
