' Sets up the specific treatment charge form when it opens. It loads the bound tables, reads the
' resident number and month from whichever calling form is visible, fetches that month's saved
' lines through 特定診療の行 and spreads them over the five charge lines. It then works out insured
' units as count × units, and, when 利用者登録 has public funding chosen, public counts and units from
' that form's first ratio field, before blanking unused lines. The 実施年月 field set here is the key
' that cmd戻る later saves under, so Load must run before 戻る. The enabled state Load gives the 公費回数
' fields also decides whether later grid clicks fill in public values.
Imports System.Data.OleDb
Partial Public Class 特定診療費
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form opens. It fills the bound tables, takes the resident's number from
    ''' whichever calling form is showing, copies the month's saved lines (特定診療の行) into the five
    ''' charge lines, and then works out the insured and public-funded units.
    ''' </summary>
    Private Sub 特定診療費_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        特定診療費TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.特定診療費)
        介護記録マスタTableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護記録マスタ)
        様式第五TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第五)
        様式第十TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第十)
        SW = True
        ' Repaints the form and its controls at once, before the database lookups below run.
        Refresh()
        ' AllCells sizes each column to its widest cell, header included, so every row is measured
        ' on each layout.
        Me.特定診療費DataGridView.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ' If both calling forms are visible, the second assignment below wins and the number from
        ' 提供サービス_実績フォロー is shown.
        If 利用者登録.Visible = True Then
            整理番号.Text = 利用者登録.txt整理番号.Text
            実施年月 = 利用者登録.cbo実施年月.Text
        End If
        ' Only the month taken here is kept in 実施年月, which cmd戻る uses with 整理番号 as its WHERE key.
        ' When both forms are visible, the save goes to this form's month, while the 利用者登録 lookup
        ' blocks below query 利用者登録's own month.
        If 提供サービス_実績フォロー.Visible = True Then
            整理番号.Text = 提供サービス_実績フォロー.txt整理番号.Text
            実施年月 = 提供サービス_実績フォロー.cbo実施年月.Text
        End If


        ' Fill opens a closed connection itself and closes it again afterwards, so no explicit
        ' Open or Close is needed. The path is fixed, so the database must sit at exactly this
        ' location.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        ' This block and the one further down can both run when both forms are visible. A row
        ' found by the second block then overwrites every field filled here.
        If 利用者登録.Visible = True Then
            ' The care type must match this text exactly. Any other value, including an empty
            ' selection, leaves every charge field as it was.
            If 利用者登録.cbo介護の種類.Text = "短期入所療養介護(医療施設等)" Then
                ' Val reads only leading digits, so "12A" queries 12, and an empty or non-numeric
                ' number queries 整理番号 = 0.
                Dim DT_S As DataTable = 特定診療の行(利用者登録.txt整理番号.Text, 利用者登録.cbo実施年月.Text)
                ' Only the first matching row is used. With no row the fields keep whatever they
                ' already held.
                If DT_S.Rows.Count > 0 Then
                    ' The column names here are the aliases built by 特定診療の行. 傷病名 stands for
                    ' 特定診療傷病名, and 内容k and 単位数k come from subqueries on 特定診療費. A saved code that
                    ' is not in 特定診療費 therefore loads with an empty 内容 and 単位数.
                    With Me
                        ' ToString turns a null column into an empty string, which is what the
                        ' blank checks below rely on.
                        txt傷病名.Text = DT_S(0)("傷病名").ToString
                        識別番号1.Text = DT_S(0)("識別番号1").ToString
                        識別番号2.Text = DT_S(0)("識別番号2").ToString
                        識別番号3.Text = DT_S(0)("識別番号3").ToString
                        識別番号4.Text = DT_S(0)("識別番号4").ToString
                        識別番号5.Text = DT_S(0)("識別番号5").ToString
                        内容1.Text = DT_S(0)("内容1").ToString
                        内容2.Text = DT_S(0)("内容2").ToString
                        内容3.Text = DT_S(0)("内容3").ToString
                        内容4.Text = DT_S(0)("内容4").ToString
                        内容5.Text = DT_S(0)("内容5").ToString
                        単位数1.Text = DT_S(0)("単位数1").ToString
                        単位数2.Text = DT_S(0)("単位数2").ToString
                        単位数3.Text = DT_S(0)("単位数3").ToString
                        単位数4.Text = DT_S(0)("単位数4").ToString
                        単位数5.Text = DT_S(0)("単位数5").ToString
                        回数1.Text = DT_S(0)("回数1").ToString
                        回数2.Text = DT_S(0)("回数2").ToString
                        回数3.Text = DT_S(0)("回数3").ToString
                        回数4.Text = DT_S(0)("回数4").ToString
                        回数5.Text = DT_S(0)("回数5").ToString
                        単位数1.Text = DT_S(0)("単位数1").ToString
                        単位数2.Text = DT_S(0)("単位数2").ToString
                        単位数3.Text = DT_S(0)("単位数3").ToString
                        単位数4.Text = DT_S(0)("単位数4").ToString
                        単位数5.Text = DT_S(0)("単位数5").ToString
                        摘要1.Text = DT_S(0)("摘要1").ToString
                        摘要2.Text = DT_S(0)("摘要2").ToString
                        摘要3.Text = DT_S(0)("摘要3").ToString
                        摘要4.Text = DT_S(0)("摘要4").ToString
                        摘要5.Text = DT_S(0)("摘要5").ToString
                        ' A line with an identifier but a blank or zero count is emptied, so it
                        ' shows no units rather than a zero charge. Val treats blank as 0, so both
                        ' cases meet this test.
                        If 識別番号1.Text <> "" And Val(回数1.Text) = 0 Then
                            単位数1.Text = ""
                            回数1.Text = ""
                            保険分単位数1.Text = ""
                        End If
                        If 識別番号2.Text <> "" And Val(回数2.Text) = 0 Then
                            単位数2.Text = ""
                            回数2.Text = ""
                            保険分単位数2.Text = ""
                        End If
                        If 識別番号3.Text <> "" And Val(回数3.Text) = 0 Then
                            単位数3.Text = ""
                            回数3.Text = ""
                            保険分単位数3.Text = ""
                        End If
                        If 識別番号4.Text <> "" And Val(回数4.Text) = 0 Then
                            単位数4.Text = ""
                            回数4.Text = ""
                            保険分単位数4.Text = ""
                        End If
                        If 識別番号5.Text <> "" And Val(回数5.Text) = 0 Then
                            単位数5.Text = ""
                            回数5.Text = ""
                            保険分単位数4.Text = ""
                        End If
                        ' The public-funding choice is read from 利用者登録. Insured units are count ×
                        ' units in both branches, e.g. 3 × 50 = 150, with blank fields taken as 0.
                        ' With public funding, the public count is the ratio times the count and
                        ' is not rounded: ratio 0.5 and count 3 give 1.5, and with 50 units that
                        ' is 75 public units. Every line uses the same first ratio field.
                        If 利用者登録.opt公費給付有.Checked = True Then
                            保険分単位数1.Text = IIf(回数1.Text = "", 0, Val(回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            保険分単位数2.Text = IIf(回数2.Text = "", 0, Val(回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            保険分単位数3.Text = IIf(回数3.Text = "", 0, Val(回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            保険分単位数4.Text = IIf(回数4.Text = "", 0, Val(回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            保険分単位数5.Text = IIf(回数5.Text = "", 0, Val(回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            保険分単位数合計.Text = IIf(IsDBNull(保険分単位数1.Text) Or 保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(IsDBNull(保険分単位数2.Text) Or 保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(IsDBNull(保険分単位数3.Text) Or 保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(IsDBNull(保険分単位数4.Text) Or 保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(IsDBNull(保険分単位数5.Text) Or 保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                            公費回数1.Enabled = True
                            公費回数2.Enabled = True
                            公費回数3.Enabled = True
                            公費回数4.Enabled = True
                            公費回数5.Enabled = True
                            公費回数1.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数1.Text = "", 0, Val(回数1.Text))
                            公費回数2.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数2.Text = "", 0, Val(回数2.Text))
                            公費回数3.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数3.Text = "", 0, Val(回数3.Text))
                            公費回数4.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数4.Text = "", 0, Val(回数4.Text))
                            公費回数5.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数5.Text = "", 0, Val(回数5.Text))
                            公費分単位数1.Enabled = True
                            公費分単位数2.Enabled = True
                            公費分単位数3.Enabled = True
                            公費分単位数4.Enabled = True
                            公費分単位数5.Enabled = True
                            公費分単位数1.Text = IIf(公費回数1.Text = "", 0, Val(公費回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            公費分単位数2.Text = IIf(公費回数2.Text = "", 0, Val(公費回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            公費分単位数3.Text = IIf(公費回数3.Text = "", 0, Val(公費回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            公費分単位数4.Text = IIf(公費回数4.Text = "", 0, Val(公費回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            公費分単位数5.Text = IIf(公費回数5.Text = "", 0, Val(公費回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))

                            公費分単位数合計.Text = IIf(IsDBNull(公費分単位数1.Text) Or 公費分単位数1.Text = "", 0, Val(公費分単位数1.Text)) + IIf(IsDBNull(公費分単位数2.Text) Or 公費分単位数2.Text = "", 0, Val(公費分単位数2.Text)) + IIf(IsDBNull(公費分単位数3.Text) Or 公費分単位数3.Text = "", 0, Val(公費分単位数3.Text)) + IIf(IsDBNull(公費分単位数4.Text) Or 公費分単位数4.Text = "", 0, Val(公費分単位数4.Text)) + IIf(IsDBNull(公費分単位数5.Text) Or 公費分単位数5.Text = "", 0, Val(公費分単位数5.Text))
                        Else
                            公費回数1.Enabled = False
                            公費回数2.Enabled = False
                            公費回数3.Enabled = False
                            公費回数4.Enabled = False
                            公費回数5.Enabled = False
                            保険分単位数1.Text = IIf(回数1.Text = "", 0, Val(回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            保険分単位数2.Text = IIf(回数2.Text = "", 0, Val(回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            保険分単位数3.Text = IIf(回数3.Text = "", 0, Val(回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            保険分単位数4.Text = IIf(回数4.Text = "", 0, Val(回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            保険分単位数5.Text = IIf(回数5.Text = "", 0, Val(回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            保険分単位数合計.Text = IIf(IsDBNull(保険分単位数1.Text) Or 保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(IsDBNull(保険分単位数2.Text) Or 保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(IsDBNull(保険分単位数3.Text) Or 保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(IsDBNull(保険分単位数4.Text) Or 保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(IsDBNull(保険分単位数5.Text) Or 保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                        End If
                        ' The products above write 0 for emptied lines, and a line with neither
                        ' identifier nor count is shown blank instead. A line that kept its
                        ' identifier after its count was cleared does not meet this test and keeps
                        ' its 0 unless a later check blanks it.
                        If 識別番号1.Text = "" And 回数1.Text = "" Then
                            保険分単位数1.Text = ""
                        End If
                        If 識別番号2.Text = "" And 回数2.Text = "" Then
                            保険分単位数2.Text = ""
                        End If
                        If 識別番号3.Text = "" And 回数3.Text = "" Then
                            保険分単位数3.Text = ""
                        End If
                        If 識別番号4.Text = "" And 回数4.Text = "" Then
                            保険分単位数4.Text = ""
                        End If
                        If 識別番号5.Text = "" And 回数5.Text = "" Then
                            保険分単位数5.Text = ""
                        End If
                        ' Val reads only leading digits, so slot 1 is emptied when its code is
                        ' blank, "0", or begins with a non-digit. The other four slots keep their
                        ' codes whatever they hold. An emptied slot 1 keeps its 内容, 回数 and 摘要, and
                        ' the grid click handler then treats it as free and overwrites that line.
                        If Val(識別番号1.Text) = 0 Then
                            識別番号1.Text = ""
                        End If
                        If Val(保険分単位数1.Text) = 0 Then
                            保険分単位数1.Text = ""
                        End If
                        ' The insured total is shown blank instead of 0, for instance when every
                        ' line is empty. The public total is not tested here and can stay at 0.
                        If Val(保険分単位数合計.Text) = 0 Then
                            保険分単位数合計.Text = ""
                        End If
                    End With
                End If
            End If
            ' These are the same steps as above, for the 様式第十 care type. The two
            ' type texts differ, so for one calling form at most one of the two blocks runs.
            If 利用者登録.cbo介護の種類.Text = "介護老人療養施設" Then
                ' This is the same lookup as in the 短期入所 block. The care type text only selects
                ' which block runs, and both read the same 介護記録マスタ row through 特定診療の行 with 利用者登録's
                ' number and month.
                Dim DT_R As DataTable = 特定診療の行(利用者登録.txt整理番号.Text, 利用者登録.cbo実施年月.Text)
                ' Only row 0 is used. cmd戻る inserts a row only when its UPDATE touched none, so it
                ' adds no second row for a month it already has. If more rows exist, the rest are
                ' ignored.
                If DT_R.Rows.Count > 0 Then
                    ' The fields are filled in the same order as in the 短期入所 block, so the count
                    ' tests below see the freshly loaded text and not older values.
                    With Me
                        ' 傷病名 is stored in the row for 整理番号 and 実施年月, so each month loads its own
                        ' diagnosis text.
                        txt傷病名.Text = DT_R(0)("傷病名").ToString
                        識別番号1.Text = DT_R(0)("識別番号1").ToString
                        識別番号2.Text = DT_R(0)("識別番号2").ToString
                        識別番号3.Text = DT_R(0)("識別番号3").ToString
                        識別番号4.Text = DT_R(0)("識別番号4").ToString
                        識別番号5.Text = DT_R(0)("識別番号5").ToString
                        内容1.Text = DT_R(0)("内容1").ToString
                        内容2.Text = DT_R(0)("内容2").ToString
                        内容3.Text = DT_R(0)("内容3").ToString
                        内容4.Text = DT_R(0)("内容4").ToString
                        内容5.Text = DT_R(0)("内容5").ToString
                        単位数1.Text = DT_R(0)("単位数1").ToString
                        単位数2.Text = DT_R(0)("単位数2").ToString
                        単位数3.Text = DT_R(0)("単位数3").ToString
                        単位数4.Text = DT_R(0)("単位数4").ToString
                        単位数5.Text = DT_R(0)("単位数5").ToString
                        回数1.Text = DT_R(0)("回数1").ToString
                        回数2.Text = DT_R(0)("回数2").ToString
                        回数3.Text = DT_R(0)("回数3").ToString
                        回数4.Text = DT_R(0)("回数4").ToString
                        回数5.Text = DT_R(0)("回数5").ToString
                        単位数1.Text = DT_R(0)("単位数1").ToString
                        単位数2.Text = DT_R(0)("単位数2").ToString
                        単位数3.Text = DT_R(0)("単位数3").ToString
                        単位数4.Text = DT_R(0)("単位数4").ToString
                        単位数5.Text = DT_R(0)("単位数5").ToString
                        摘要1.Text = DT_R(0)("摘要1").ToString
                        摘要2.Text = DT_R(0)("摘要2").ToString
                        摘要3.Text = DT_R(0)("摘要3").ToString
                        摘要4.Text = DT_R(0)("摘要4").ToString
                        摘要5.Text = DT_R(0)("摘要5").ToString
                        If 識別番号1.Text <> "" And Val(回数1.Text) = 0 Then
                            単位数1.Text = ""
                            回数1.Text = ""
                            保険分単位数1.Text = ""
                        End If
                        If 識別番号2.Text <> "" And Val(回数2.Text) = 0 Then
                            単位数2.Text = ""
                            回数2.Text = ""
                            保険分単位数2.Text = ""
                        End If
                        If 識別番号3.Text <> "" And Val(回数3.Text) = 0 Then
                            単位数3.Text = ""
                            回数3.Text = ""
                            保険分単位数3.Text = ""
                        End If
                        If 識別番号4.Text <> "" And Val(回数4.Text) = 0 Then
                            単位数4.Text = ""
                            回数4.Text = ""
                            保険分単位数4.Text = ""
                        End If
                        If 識別番号5.Text <> "" And Val(回数5.Text) = 0 Then
                            単位数5.Text = ""
                            回数5.Text = ""
                            保険分単位数4.Text = ""
                        End If
                        ' Enabling the 公費回数 fields matters beyond Load, because the grid click
                        ' handler fills a slot's public count and units only while that slot's
                        ' 公費回数 is enabled. For example, ratio 0.4, count 5 and 20 units give 保険分
                        ' 100, 公費回数 2 and 公費分 2 × 20 = 40. The Else branch disables only 公費回数, and
                        ' it leaves the 公費分単位数 fields and the public total as they were.
                        If 利用者登録.opt公費給付有.Checked = True Then
                            保険分単位数1.Text = IIf(回数1.Text = "", 0, Val(回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            保険分単位数2.Text = IIf(回数2.Text = "", 0, Val(回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            保険分単位数3.Text = IIf(回数3.Text = "", 0, Val(回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            保険分単位数4.Text = IIf(回数4.Text = "", 0, Val(回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            保険分単位数5.Text = IIf(回数5.Text = "", 0, Val(回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            保険分単位数合計.Text = IIf(IsDBNull(保険分単位数1.Text) Or 保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(IsDBNull(保険分単位数2.Text) Or 保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(IsDBNull(保険分単位数3.Text) Or 保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(IsDBNull(保険分単位数4.Text) Or 保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(IsDBNull(保険分単位数5.Text) Or 保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                            公費回数1.Enabled = True
                            公費回数2.Enabled = True
                            公費回数3.Enabled = True
                            公費回数4.Enabled = True
                            公費回数5.Enabled = True
                            公費回数1.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数1.Text = "", 0, Val(回数1.Text))
                            公費回数2.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数2.Text = "", 0, Val(回数2.Text))
                            公費回数3.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数3.Text = "", 0, Val(回数3.Text))
                            公費回数4.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数4.Text = "", 0, Val(回数4.Text))
                            公費回数5.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数5.Text = "", 0, Val(回数5.Text))
                            公費分単位数1.Enabled = True
                            公費分単位数2.Enabled = True
                            公費分単位数3.Enabled = True
                            公費分単位数4.Enabled = True
                            公費分単位数5.Enabled = True
                            公費分単位数1.Text = IIf(公費回数1.Text = "", 0, Val(公費回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            公費分単位数2.Text = IIf(公費回数2.Text = "", 0, Val(公費回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            公費分単位数3.Text = IIf(公費回数3.Text = "", 0, Val(公費回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            公費分単位数4.Text = IIf(公費回数4.Text = "", 0, Val(公費回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            公費分単位数5.Text = IIf(公費回数5.Text = "", 0, Val(公費回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            公費分単位数合計.Text = IIf(IsDBNull(公費分単位数1.Text) Or 公費分単位数1.Text = "", 0, Val(公費分単位数1.Text)) + IIf(IsDBNull(公費分単位数2.Text) Or 公費分単位数2.Text = "", 0, Val(公費分単位数2.Text)) + IIf(IsDBNull(公費分単位数3.Text) Or 公費分単位数3.Text = "", 0, Val(公費分単位数3.Text)) + IIf(IsDBNull(公費分単位数4.Text) Or 公費分単位数4.Text = "", 0, Val(公費分単位数4.Text)) + IIf(IsDBNull(公費分単位数5.Text) Or 公費分単位数5.Text = "", 0, Val(公費分単位数5.Text))
                        Else
                            公費回数1.Enabled = False
                            公費回数2.Enabled = False
                            公費回数3.Enabled = False
                            公費回数4.Enabled = False
                            公費回数5.Enabled = False
                            保険分単位数1.Text = IIf(回数1.Text = "", 0, Val(回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            保険分単位数2.Text = IIf(回数2.Text = "", 0, Val(回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            保険分単位数3.Text = IIf(回数3.Text = "", 0, Val(回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            保険分単位数4.Text = IIf(回数4.Text = "", 0, Val(回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            保険分単位数5.Text = IIf(回数5.Text = "", 0, Val(回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            保険分単位数合計.Text = IIf(IsDBNull(保険分単位数1.Text) Or 保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(IsDBNull(保険分単位数2.Text) Or 保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(IsDBNull(保険分単位数3.Text) Or 保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(IsDBNull(保険分単位数4.Text) Or 保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(IsDBNull(保険分単位数5.Text) Or 保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                        End If
                        ' For this care type too, an unused line shows blank instead of the 0
                        ' written by the products above.
                        If 識別番号1.Text = "" And 回数1.Text = "" Then
                            保険分単位数1.Text = ""
                        End If
                        If 識別番号2.Text = "" And 回数2.Text = "" Then
                            保険分単位数2.Text = ""
                        End If
                        If 識別番号3.Text = "" And 回数3.Text = "" Then
                            保険分単位数3.Text = ""
                        End If
                        If 識別番号4.Text = "" And 回数4.Text = "" Then
                            保険分単位数4.Text = ""
                        End If
                        If 識別番号5.Text = "" And 回数5.Text = "" Then
                            保険分単位数5.Text = ""
                        End If
                        ' This is the slot 1 code check, as in the 短期入所 block. A code that is
                        ' blank, "0" or has no leading digits is emptied, and the grid click
                        ' handler then sees slot 1 as free.
                        If Val(識別番号1.Text) = 0 Then
                            識別番号1.Text = ""
                        End If
                        If Val(保険分単位数1.Text) = 0 Then
                            保険分単位数1.Text = ""
                        End If
                        ' A zero insured total is shown blank. The public total keeps its number
                        ' even when it is 0.
                        If Val(保険分単位数合計.Text) = 0 Then
                            保険分単位数合計.Text = ""
                        End If
                    End With
                End If
            End If
        End If
        ' The number comes from 提供サービス_実績フォロー, but the care type and the public-funding choice are
        ' still read from 利用者登録. That form must therefore hold this resident's settings.
        If 提供サービス_実績フォロー.Visible = True Then
            ' The care type still comes from 利用者登録, but the row is looked up by 提供サービス_実績フォロー's
            ' number and month. That is the same month Load stored in 実施年月, so the lines shown
            ' here are the ones cmd戻る will overwrite.
            If 利用者登録.cbo介護の種類.Text = "短期入所療養介護(医療施設等)" Then
                ' 特定診療の行 converts the number with Val, so leading zeros are dropped. "0012" and
                ' "12" select the same row.
                Dim DT_S As DataTable = 特定診療の行(提供サービス_実績フォロー.txt整理番号.Text, 提供サービス_実績フォロー.cbo実施年月.Text)
                ' With no row here, fields filled by the earlier block stay as they were.
                If DT_S.Rows.Count > 0 Then
                    With Me
                        txt傷病名.Text = DT_S(0)("傷病名").ToString
                        識別番号1.Text = DT_S(0)("識別番号1").ToString
                        識別番号2.Text = DT_S(0)("識別番号2").ToString
                        識別番号3.Text = DT_S(0)("識別番号3").ToString
                        識別番号4.Text = DT_S(0)("識別番号4").ToString
                        識別番号5.Text = DT_S(0)("識別番号5").ToString
                        内容1.Text = DT_S(0)("内容1").ToString
                        内容2.Text = DT_S(0)("内容2").ToString
                        内容3.Text = DT_S(0)("内容3").ToString
                        内容4.Text = DT_S(0)("内容4").ToString
                        内容5.Text = DT_S(0)("内容5").ToString
                        単位数1.Text = DT_S(0)("単位数1").ToString
                        単位数2.Text = DT_S(0)("単位数2").ToString
                        単位数3.Text = DT_S(0)("単位数3").ToString
                        単位数4.Text = DT_S(0)("単位数4").ToString
                        単位数5.Text = DT_S(0)("単位数5").ToString
                        回数1.Text = DT_S(0)("回数1").ToString
                        回数2.Text = DT_S(0)("回数2").ToString
                        回数3.Text = DT_S(0)("回数3").ToString
                        回数4.Text = DT_S(0)("回数4").ToString
                        回数5.Text = DT_S(0)("回数5").ToString
                        単位数1.Text = DT_S(0)("単位数1").ToString
                        単位数2.Text = DT_S(0)("単位数2").ToString
                        単位数3.Text = DT_S(0)("単位数3").ToString
                        単位数4.Text = DT_S(0)("単位数4").ToString
                        単位数5.Text = DT_S(0)("単位数5").ToString
                        摘要1.Text = DT_S(0)("摘要1").ToString
                        摘要2.Text = DT_S(0)("摘要2").ToString
                        摘要3.Text = DT_S(0)("摘要3").ToString
                        摘要4.Text = DT_S(0)("摘要4").ToString
                        摘要5.Text = DT_S(0)("摘要5").ToString
                        ' These count checks apply to the row loaded by 提供サービス_実績フォロー's number. A
                        ' code with a blank or zero count loses its 単位数 and 回数.
                        If 識別番号1.Text <> "" And Val(回数1.Text) = 0 Then
                            単位数1.Text = ""
                            回数1.Text = ""
                            保険分単位数1.Text = ""
                        End If
                        If 識別番号2.Text <> "" And Val(回数2.Text) = 0 Then
                            単位数2.Text = ""
                            回数2.Text = ""
                            保険分単位数2.Text = ""
                        End If
                        If 識別番号3.Text <> "" And Val(回数3.Text) = 0 Then
                            単位数3.Text = ""
                            回数3.Text = ""
                            保険分単位数3.Text = ""
                        End If
                        If 識別番号4.Text <> "" And Val(回数4.Text) = 0 Then
                            単位数4.Text = ""
                            回数4.Text = ""
                            保険分単位数4.Text = ""
                        End If
                        If 識別番号5.Text <> "" And Val(回数5.Text) = 0 Then
                            単位数5.Text = ""
                            回数5.Text = ""
                            保険分単位数4.Text = ""
                        End If
                        ' The public-funding choice and the ratio are read from 利用者登録 even here. A
                        ' blank or non-numeric ratio reads as 0, which gives 公費回数 0 and 公費分 0 on
                        ' every line while those fields are still enabled for later grid clicks.
                        If 利用者登録.opt公費給付有.Checked = True Then
                            保険分単位数1.Text = IIf(回数1.Text = "", 0, Val(回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            保険分単位数2.Text = IIf(回数2.Text = "", 0, Val(回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            保険分単位数3.Text = IIf(回数3.Text = "", 0, Val(回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            保険分単位数4.Text = IIf(回数4.Text = "", 0, Val(回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            保険分単位数5.Text = IIf(回数5.Text = "", 0, Val(回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            保険分単位数合計.Text = IIf(IsDBNull(保険分単位数1.Text) Or 保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(IsDBNull(保険分単位数2.Text) Or 保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(IsDBNull(保険分単位数3.Text) Or 保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(IsDBNull(保険分単位数4.Text) Or 保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(IsDBNull(保険分単位数5.Text) Or 保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                            公費回数1.Enabled = True
                            公費回数2.Enabled = True
                            公費回数3.Enabled = True
                            公費回数4.Enabled = True
                            公費回数5.Enabled = True
                            公費回数1.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数1.Text = "", 0, Val(回数1.Text))
                            公費回数2.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数2.Text = "", 0, Val(回数2.Text))
                            公費回数3.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数3.Text = "", 0, Val(回数3.Text))
                            公費回数4.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数4.Text = "", 0, Val(回数4.Text))
                            公費回数5.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数5.Text = "", 0, Val(回数5.Text))
                            公費分単位数1.Enabled = True
                            公費分単位数2.Enabled = True
                            公費分単位数3.Enabled = True
                            公費分単位数4.Enabled = True
                            公費分単位数5.Enabled = True
                            公費分単位数1.Text = IIf(公費回数1.Text = "", 0, Val(公費回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            公費分単位数2.Text = IIf(公費回数2.Text = "", 0, Val(公費回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            公費分単位数3.Text = IIf(公費回数3.Text = "", 0, Val(公費回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            公費分単位数4.Text = IIf(公費回数4.Text = "", 0, Val(公費回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            公費分単位数5.Text = IIf(公費回数5.Text = "", 0, Val(公費回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            公費分単位数合計.Text = IIf(IsDBNull(公費分単位数1.Text) Or 公費分単位数1.Text = "", 0, Val(公費分単位数1.Text)) + IIf(IsDBNull(公費分単位数2.Text) Or 公費分単位数2.Text = "", 0, Val(公費分単位数2.Text)) + IIf(IsDBNull(公費分単位数3.Text) Or 公費分単位数3.Text = "", 0, Val(公費分単位数3.Text)) + IIf(IsDBNull(公費分単位数4.Text) Or 公費分単位数4.Text = "", 0, Val(公費分単位数4.Text)) + IIf(IsDBNull(公費分単位数5.Text) Or 公費分単位数5.Text = "", 0, Val(公費分単位数5.Text))
                        Else
                            公費回数1.Enabled = False
                            公費回数2.Enabled = False
                            公費回数3.Enabled = False
                            公費回数4.Enabled = False
                            公費回数5.Enabled = False
                            保険分単位数1.Text = IIf(回数1.Text = "", 0, Val(回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            保険分単位数2.Text = IIf(回数2.Text = "", 0, Val(回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            保険分単位数3.Text = IIf(回数3.Text = "", 0, Val(回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            保険分単位数4.Text = IIf(回数4.Text = "", 0, Val(回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            保険分単位数5.Text = IIf(回数5.Text = "", 0, Val(回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            保険分単位数合計.Text = IIf(IsDBNull(保険分単位数1.Text) Or 保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(IsDBNull(保険分単位数2.Text) Or 保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(IsDBNull(保険分単位数3.Text) Or 保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(IsDBNull(保険分単位数4.Text) Or 保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(IsDBNull(保険分単位数5.Text) Or 保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                        End If
                        If 識別番号1.Text = "" And 回数1.Text = "" Then
                            保険分単位数1.Text = ""
                        End If
                        If 識別番号2.Text = "" And 回数2.Text = "" Then
                            保険分単位数2.Text = ""
                        End If
                        If 識別番号3.Text = "" And 回数3.Text = "" Then
                            保険分単位数3.Text = ""
                        End If
                        If 識別番号4.Text = "" And 回数4.Text = "" Then
                            保険分単位数4.Text = ""
                        End If
                        If 識別番号5.Text = "" And 回数5.Text = "" Then
                            保険分単位数5.Text = ""
                        End If
                        ' Slot 1's code is emptied when Val reads it as 0, for example a blank
                        ' code or one starting with a letter. Its other fields stay.
                        If Val(識別番号1.Text) = 0 Then
                            識別番号1.Text = ""
                        End If
                        If Val(保険分単位数1.Text) = 0 Then
                            保険分単位数1.Text = ""
                        End If
                        ' A zero insured total is shown blank, for instance when all five lines
                        ' are empty.
                        If Val(保険分単位数合計.Text) = 0 Then
                            保険分単位数合計.Text = ""
                        End If
                    End With
                End If
            End If

            ' This is the 介護老人療養施設 lookup for 提供サービス_実績フォロー. Since the type text matches only one
            ' of the two strings, at most one of these two blocks runs.
            If 利用者登録.cbo介護の種類.Text = "介護老人療養施設" Then
                ' It takes the same arguments as the 短期入所 lookup above, so it reads the same
                ' 介護記録マスタ row.
                Dim DT_R As DataTable = 特定診療の行(提供サービス_実績フォロー.txt整理番号.Text, 提供サービス_実績フォロー.cbo実施年月.Text)
                ' With no row, the fields keep whatever they held, including anything the 利用者登録
                ' blocks filled.
                If DT_R.Rows.Count > 0 Then
                    With Me
                        txt傷病名.Text = DT_R(0)("傷病名").ToString
                        識別番号1.Text = DT_R(0)("識別番号1").ToString
                        識別番号2.Text = DT_R(0)("識別番号2").ToString
                        識別番号3.Text = DT_R(0)("識別番号3").ToString
                        識別番号4.Text = DT_R(0)("識別番号4").ToString
                        識別番号5.Text = DT_R(0)("識別番号5").ToString
                        内容1.Text = DT_R(0)("内容1").ToString
                        内容2.Text = DT_R(0)("内容2").ToString
                        内容3.Text = DT_R(0)("内容3").ToString
                        内容4.Text = DT_R(0)("内容4").ToString
                        内容5.Text = DT_R(0)("内容5").ToString
                        単位数1.Text = DT_R(0)("単位数1").ToString
                        単位数2.Text = DT_R(0)("単位数2").ToString
                        単位数3.Text = DT_R(0)("単位数3").ToString
                        単位数4.Text = DT_R(0)("単位数4").ToString
                        単位数5.Text = DT_R(0)("単位数5").ToString
                        回数1.Text = DT_R(0)("回数1").ToString
                        回数2.Text = DT_R(0)("回数2").ToString
                        回数3.Text = DT_R(0)("回数3").ToString
                        回数4.Text = DT_R(0)("回数4").ToString
                        回数5.Text = DT_R(0)("回数5").ToString
                        単位数1.Text = DT_R(0)("単位数1").ToString
                        単位数2.Text = DT_R(0)("単位数2").ToString
                        単位数3.Text = DT_R(0)("単位数3").ToString
                        単位数4.Text = DT_R(0)("単位数4").ToString
                        単位数5.Text = DT_R(0)("単位数5").ToString
                        摘要1.Text = DT_R(0)("摘要1").ToString
                        摘要2.Text = DT_R(0)("摘要2").ToString
                        摘要3.Text = DT_R(0)("摘要3").ToString
                        摘要4.Text = DT_R(0)("摘要4").ToString
                        摘要5.Text = DT_R(0)("摘要5").ToString
                        If 識別番号1.Text <> "" And Val(回数1.Text) = 0 Then
                            単位数1.Text = ""
                            回数1.Text = ""
                            保険分単位数1.Text = ""
                        End If
                        If 識別番号2.Text <> "" And Val(回数2.Text) = 0 Then
                            単位数2.Text = ""
                            回数2.Text = ""
                            保険分単位数2.Text = ""
                        End If
                        If 識別番号3.Text <> "" And Val(回数3.Text) = 0 Then
                            単位数3.Text = ""
                            回数3.Text = ""
                            保険分単位数3.Text = ""
                        End If
                        If 識別番号4.Text <> "" And Val(回数4.Text) = 0 Then
                            単位数4.Text = ""
                            回数4.Text = ""
                            保険分単位数4.Text = ""
                        End If
                        If 識別番号5.Text <> "" And Val(回数5.Text) = 0 Then
                            単位数5.Text = ""
                            回数5.Text = ""
                            保険分単位数4.Text = ""
                        End If
                        ' This branch enables the 公費回数 fields, so later grid clicks also compute
                        ' public values. For example, ratio 0.5, count 4 and 30 units give 保険分
                        ' 120, 公費回数 2 and 公費分 60.
                        If 利用者登録.opt公費給付有.Checked = True Then
                            保険分単位数1.Text = IIf(回数1.Text = "", 0, Val(回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            保険分単位数2.Text = IIf(回数2.Text = "", 0, Val(回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            保険分単位数3.Text = IIf(回数3.Text = "", 0, Val(回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            保険分単位数4.Text = IIf(回数4.Text = "", 0, Val(回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            保険分単位数5.Text = IIf(回数5.Text = "", 0, Val(回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            保険分単位数合計.Text = IIf(IsDBNull(保険分単位数1.Text) Or 保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(IsDBNull(保険分単位数2.Text) Or 保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(IsDBNull(保険分単位数3.Text) Or 保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(IsDBNull(保険分単位数4.Text) Or 保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(IsDBNull(保険分単位数5.Text) Or 保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                            公費回数1.Enabled = True
                            公費回数2.Enabled = True
                            公費回数3.Enabled = True
                            公費回数4.Enabled = True
                            公費回数5.Enabled = True
                            公費回数1.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数1.Text = "", 0, Val(回数1.Text))
                            公費回数2.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数2.Text = "", 0, Val(回数2.Text))
                            公費回数3.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数3.Text = "", 0, Val(回数3.Text))
                            公費回数4.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数4.Text = "", 0, Val(回数4.Text))
                            公費回数5.Text = Val(利用者登録.txt公費日数の割合1.Text) * IIf(回数5.Text = "", 0, Val(回数5.Text))
                            公費分単位数1.Enabled = True
                            公費分単位数2.Enabled = True
                            公費分単位数3.Enabled = True
                            公費分単位数4.Enabled = True
                            公費分単位数5.Enabled = True
                            公費分単位数1.Text = IIf(公費回数1.Text = "", 0, Val(公費回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            公費分単位数2.Text = IIf(公費回数2.Text = "", 0, Val(公費回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            公費分単位数3.Text = IIf(公費回数3.Text = "", 0, Val(公費回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            公費分単位数4.Text = IIf(公費回数4.Text = "", 0, Val(公費回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            公費分単位数5.Text = IIf(公費回数5.Text = "", 0, Val(公費回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            公費分単位数合計.Text = IIf(IsDBNull(公費分単位数1.Text) Or 公費分単位数1.Text = "", 0, Val(公費分単位数1.Text)) + IIf(IsDBNull(公費分単位数2.Text) Or 公費分単位数2.Text = "", 0, Val(公費分単位数2.Text)) + IIf(IsDBNull(公費分単位数3.Text) Or 公費分単位数3.Text = "", 0, Val(公費分単位数3.Text)) + IIf(IsDBNull(公費分単位数4.Text) Or 公費分単位数4.Text = "", 0, Val(公費分単位数4.Text)) + IIf(IsDBNull(公費分単位数5.Text) Or 公費分単位数5.Text = "", 0, Val(公費分単位数5.Text))
                        Else
                            公費回数1.Enabled = False
                            公費回数2.Enabled = False
                            公費回数3.Enabled = False
                            公費回数4.Enabled = False
                            公費回数5.Enabled = False
                            保険分単位数1.Text = IIf(回数1.Text = "", 0, Val(回数1.Text)) * IIf(単位数1.Text = "", 0, Val(単位数1.Text))
                            保険分単位数2.Text = IIf(回数2.Text = "", 0, Val(回数2.Text)) * IIf(単位数2.Text = "", 0, Val(単位数2.Text))
                            保険分単位数3.Text = IIf(回数3.Text = "", 0, Val(回数3.Text)) * IIf(単位数3.Text = "", 0, Val(単位数3.Text))
                            保険分単位数4.Text = IIf(回数4.Text = "", 0, Val(回数4.Text)) * IIf(単位数4.Text = "", 0, Val(単位数4.Text))
                            保険分単位数5.Text = IIf(回数5.Text = "", 0, Val(回数5.Text)) * IIf(単位数5.Text = "", 0, Val(単位数5.Text))
                            保険分単位数合計.Text = IIf(IsDBNull(保険分単位数1.Text) Or 保険分単位数1.Text = "", 0, Val(保険分単位数1.Text)) + IIf(IsDBNull(保険分単位数2.Text) Or 保険分単位数2.Text = "", 0, Val(保険分単位数2.Text)) + IIf(IsDBNull(保険分単位数3.Text) Or 保険分単位数3.Text = "", 0, Val(保険分単位数3.Text)) + IIf(IsDBNull(保険分単位数4.Text) Or 保険分単位数4.Text = "", 0, Val(保険分単位数4.Text)) + IIf(IsDBNull(保険分単位数5.Text) Or 保険分単位数5.Text = "", 0, Val(保険分単位数5.Text))
                        End If
                        ' Unused lines show blank instead of 0, as in the other three blocks.
                        If 識別番号1.Text = "" And 回数1.Text = "" Then
                            保険分単位数1.Text = ""
                        End If
                        If 識別番号2.Text = "" And 回数2.Text = "" Then
                            保険分単位数2.Text = ""
                        End If
                        If 識別番号3.Text = "" And 回数3.Text = "" Then
                            保険分単位数3.Text = ""
                        End If
                        If 識別番号4.Text = "" And 回数4.Text = "" Then
                            保険分単位数4.Text = ""
                        End If
                        If 識別番号5.Text = "" And 回数5.Text = "" Then
                            保険分単位数5.Text = ""
                        End If
                        ' Slot 1's code is emptied when Val gives 0, which leaves that slot free
                        ' for the next grid click.
                        If Val(識別番号1.Text) = 0 Then
                            識別番号1.Text = ""
                        End If
                        If Val(保険分単位数1.Text) = 0 Then
                            保険分単位数1.Text = ""
                        End If
                        ' A zero insured total is shown blank. The public total is not tested.
                        If Val(保険分単位数合計.Text) = 0 Then
                            保険分単位数合計.Text = ""
                        End If
                    End With
                End If
            End If
        End If
        ' The help file path is fixed. SetShowHelp makes F1 on this form open that file.
        HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
        HelpProvider1.SetShowHelp(Me, True)

    End Sub
End Class
