' Loads the user-registration form, first filling a long list of typed-dataset tables through
' their TableAdapters. When the Access file exists, rows of 共通項目 and サービス提供事業者 are read on one
' connection and reinserted through another whenever a second read of the same table comes back
' empty. From the 続きI label on, one shared connection picks the default 実施年月, binds 共通項目 ordered
' by 整理番号, and sets the care-level list and the 緊急時/特定診療 options for the current 整理番号. It then
' fills and sizes the 居住環境 and 利用者負担段階 combo boxes, hides the 特定疾患 and meal fields, and attaches
' the help file.
Option Explicit On
Option Strict On

Imports System.Data.OleDb

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

#Region " フォーム・ロード "
    ''' <summary>
    ''' Order matters here: the GoTo to 続きI skips both copy blocks when 共通項目 is empty, and
    ''' everything after the label runs on every path.
    ''' </summary>
    Private Sub 利用者登録_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The Jet 4.0 provider needs an Access .mdb at this fixed path; the existence check below
        ' tests the same path, and every OleDbConnection in this handler is built from this
        ' string.
        Const 接続文字列 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        ' i and j walk Dt rows, k walks Dt3 rows, and L and M walk the haba entries.
        Dim i, j, k, L, M As Integer

        '利用者負担段階区分テーブルへデータ追加
        Me.利用者負担段階区分TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.利用者負担段階区分)

        Me.食事費用情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.食事費用情報)

        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報)

        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報)

        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例)

        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報)

        Me.介護予防日常生活支援総合事業請求書情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業請求書情報)

        Me.様式第七の二TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第七の二)

        Me.様式第七の三TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第七の三)

        Me.様式第二の三TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第二の三)

        Me.共通項目TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.共通項目)

        Me.種類支給限度基準額TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.種類支給限度基準額)

        Me.緊急時施設療養情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.緊急時施設療養情報)

        Me.様式第一TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第一)

        Me.様式第九TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第九)

        Me.様式第五TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第五)

        Me.社会福祉法人軽減額情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.社会福祉法人軽減額情報)

        Me.集計情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.集計情報)

        Me.特定入所者介護サービス費用情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.特定入所者介護サービス費用情報)

        Me.様式第二TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第二)

        Me.様式第六TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第六)

        Me.様式第八TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第八)

        Me.様式第三TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第三)

        Me.様式第十TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第十)

        Me.様式第四TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第四)

        Me.様式第七TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.様式第七)

        Me.特定診療費_特別療養費情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet._特定診療費_特別療養費情報)

        Me.基本情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.基本情報)

        Me.介護支援事業者TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護支援事業者)

        Me.サービス提供事業者TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者)

        Me.公費給付TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.公費給付)

        ' 共通項目 is filled a second time here, after the other tables, and is refilled once more
        ' after the copy below inserts rows.
        Me.共通項目TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.共通項目)

        Timer1.Start()

        ' Without the file, the whole copy section is skipped and control reaches 続きI, where CnM
        ' opens with the same connection string.
        If System.IO.File.Exists("C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb") = True Then

            Dim Cn As New OleDbConnection(接続文字列)
            Cn.Open()
            Dim Da As New OleDbDataAdapter("SELECT * FROM 共通項目", Cn)
            Dim Dt As New DataTable
            Da.Fill(Dt)
            ' An empty 共通項目 leaves nothing to copy, so Cn is closed and the jump also skips the
            ' サービス提供事業者 copy.
            If Dt.Rows.Count = 0 Then
                Cn.Close()
                GoTo 続きI
            End If
            ' Cn2 is a second connection to the same file; only the row count of its separate 共通項目
            ' read is used, as the gate for the insert loop.
            Dim Cn2 As New OleDbConnection(接続文字列)
            Cn2.Open()
            Dim Da2 As New OleDbDataAdapter("SELECT * FROM 共通項目", Cn2)
            Dim Dt2 As New DataTable
            Da2.Fill(Dt2)
            If Dt2.Rows.Count = 0 Then

                ' Using disposes Cn1 even when an insert throws; the Catch shows the message under
                ' the form title and ends the remaining inserts and updates, while rows already
                ' executed stay because no transaction wraps them.
                Using Cn1 As New OleDbConnection(接続文字列)
                    Dim Cm1 As OleDbCommand = Cn1.CreateCommand
                    Cn1.Open()
                    Try
                        For i = 0 To Dt.Rows.Count - 1
                            ' The column list and the 37 ? markers must stay in the same order as
                            ' the AddWithValue calls below, because OleDb binds ? markers by
                            ' position and ignores the @ names.
                            Cm1.CommandText = "INSERT INTO 共通項目" & _
                                        "(整理番号,保険者番号,保険者名,氏名,よみ,郵便番号,住所,連絡先TEL,連絡先FAX,介護の種類,被保険者番号,生年月日,性別,介護区分,認定,変更後介護区分,受給開始日,受給中止日" & _
                                        ",変更後認定,介護区分変更日,認定有効期間開始,認定有効期間終了,居宅サービス計画作成依頼届出月日,介護支援事業所郵便番号,介護支援事業所所在地,介護支援事業所連絡先,居宅サービス計画" & _
                                        ",公費負担者番号1,公費負担者番号2,公費負担者番号3,公費受給者番号1,公費受給者番号2,公費受給者番号3,公費日数の割合1,公費日数の割合2,公費日数の割合3,前月までの短期入所利用日数)" & _
                                        " VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                                        "?, ?, ?, ?, ?, ?, ?)"
                            ' Cm1 is reused for every row, so without Clear each pass would append
                            ' another 37 values to the previous ones.
                            Cm1.Parameters.Clear()
                            ' Val then CStr normalises numeric text: "0012" gives 12 and then
                            ' "12", while blank text or text with no leading number gives 0 and
                            ' then "0".
                            Cm1.Parameters.AddWithValue("@整理番号", CStr(Val(Dt.Rows(i)("整理番号").ToString)))
                            Cm1.Parameters.AddWithValue("@保険者番号", Dt.Rows(i)("保険者番号").ToString)
                            Cm1.Parameters.AddWithValue("@保険者名", Dt.Rows(i)("保険者名").ToString)
                            Cm1.Parameters.AddWithValue("@氏名", Dt.Rows(i)("氏名").ToString)
                            Cm1.Parameters.AddWithValue("@よみ", Dt.Rows(i)("よみ").ToString)
                            Cm1.Parameters.AddWithValue("@郵便番号", Dt.Rows(i)("郵便番号").ToString)
                            Cm1.Parameters.AddWithValue("@住所", Dt.Rows(i)("住所").ToString)
                            Cm1.Parameters.AddWithValue("@連絡先TEL", Dt.Rows(i)("連絡先TEL").ToString)
                            Cm1.Parameters.AddWithValue("@連絡先FAX", Dt.Rows(i)("連絡先FAX").ToString)
                            Cm1.Parameters.AddWithValue("@介護の種類", Dt.Rows(i)("介護の種類").ToString)
                            Cm1.Parameters.AddWithValue("@被保険者番号", Dt.Rows(i)("被保険者番号").ToString)
                            Cm1.Parameters.AddWithValue("@生年月日", Dt.Rows(i)("生年月日").ToString)
                            Cm1.Parameters.AddWithValue("@性別", Dt.Rows(i)("性別").ToString)
                            Cm1.Parameters.AddWithValue("@介護区分", Dt.Rows(i)("介護区分").ToString)
                            Cm1.Parameters.AddWithValue("@認定", Dt.Rows(i)("認定").ToString)
                            Cm1.Parameters.AddWithValue("@変更後介護区分", Dt.Rows(i)("変更後介護区分").ToString)
                            Cm1.Parameters.AddWithValue("@受給開始日", Dt.Rows(i)("受給開始日").ToString)
                            Cm1.Parameters.AddWithValue("@受給中止日", Dt.Rows(i)("受給中止日").ToString)
                            Cm1.Parameters.AddWithValue("@変更後認定", Dt.Rows(i)("変更後認定").ToString)
                            Cm1.Parameters.AddWithValue("@介護区分変更日", Dt.Rows(i)("介護区分変更日").ToString)
                            Cm1.Parameters.AddWithValue("@認定有効期間開始", Dt.Rows(i)("認定有効期間開始").ToString)
                            Cm1.Parameters.AddWithValue("@認定有効期間終了", Dt.Rows(i)("認定有効期間終了").ToString)
                            Cm1.Parameters.AddWithValue("@居宅サービス計画作成依頼届出月日", Dt.Rows(i)("居宅サービス計画作成依頼届出月日").ToString)
                            Cm1.Parameters.AddWithValue("@介護支援事業所郵便番号", Dt.Rows(i)("介護支援事業所郵便番号").ToString)
                            Cm1.Parameters.AddWithValue("@介護支援事業所所在地", Dt.Rows(i)("介護支援事業所所在地").ToString)
                            Cm1.Parameters.AddWithValue("@介護支援事業所連絡先", Dt.Rows(i)("介護支援事業所連絡先").ToString)
                            ' 居宅サービス計画 and the 公費 numbers and ratios take the same Val/CStr step,
                            ' so a blank 公費2 number is stored as "0"; the checks after the 介護記録マスタ
                            ' lookup blank such "0" values in the text boxes again.
                            Cm1.Parameters.AddWithValue("@居宅サービス計画", CStr(Val(Dt.Rows(i)("居宅サービス計画").ToString)))
                            Cm1.Parameters.AddWithValue("@公費負担者番号1", CStr(Val(Dt.Rows(i)("公費負担者番号1").ToString)))
                            Cm1.Parameters.AddWithValue("@公費負担者番号2", CStr(Val(Dt.Rows(i)("公費負担者番号2").ToString)))
                            Cm1.Parameters.AddWithValue("@公費負担者番号3", CStr(Val(Dt.Rows(i)("公費負担者番号3").ToString)))
                            Cm1.Parameters.AddWithValue("@公費受給者番号1", CStr(Val(Dt.Rows(i)("公費受給者番号1").ToString)))
                            Cm1.Parameters.AddWithValue("@公費受給者番号2", CStr(Val(Dt.Rows(i)("公費受給者番号2").ToString)))
                            Cm1.Parameters.AddWithValue("@公費受給者番号3", CStr(Val(Dt.Rows(i)("公費受給者番号3").ToString)))
                            Cm1.Parameters.AddWithValue("@公費日数の割合1", CStr(Val(Dt.Rows(i)("公費日数の割合1").ToString)))
                            Cm1.Parameters.AddWithValue("@公費日数の割合2", CStr(Val(Dt.Rows(i)("公費日数の割合2").ToString)))
                            Cm1.Parameters.AddWithValue("@公費日数の割合3", CStr(Val(Dt.Rows(i)("公費日数の割合3").ToString)))
                            Cm1.Parameters.AddWithValue("@前月までの短期入所利用日数", Dt.Rows(i)("前月までの短期入所利用日数").ToString)
                            Cm1.ExecuteNonQuery()
                        Next
                        '介護支援事業所・支援事業所番号をコピーする
                        For j = 0 To Dt.Rows.Count - 1
                            ' 介護支援事業所 and its number are not in the INSERT list; they are written
                            ' by separate UPDATEs, and only when the source text is non-empty.
                            If Len(Dt.Rows(j)("介護支援事業所").ToString) > 0 Then
                                ' 整理番号 is concatenated as the number Val produces, so "0012"
                                ' becomes WHERE 整理番号=12 and every row with that number is updated;
                                ' the new value itself is bound through the ? parameter.
                                Cm1.CommandText = "UPDATE 共通項目 SET 介護支援事業所=? WHERE 整理番号=" & Val(Dt.Rows(j)("整理番号").ToString)
                                Cm1.Parameters.Clear()
                                Cm1.Parameters.AddWithValue("@介護支援事業所", Dt.Rows(j)("介護支援事業所").ToString)
                                Cm1.ExecuteNonQuery()
                            End If
                            If Len(Dt.Rows(j)("介護支援事業所番号").ToString) > 0 Then
                                Cm1.CommandText = "UPDATE 共通項目 SET 介護支援事業所番号=? WHERE 整理番号=" & Val(Dt.Rows(j)("整理番号").ToString)
                                Cm1.Parameters.Clear()
                                Cm1.Parameters.AddWithValue("@介護支援事業所番号", Dt.Rows(j)("介護支援事業所番号").ToString)
                                Cm1.ExecuteNonQuery()
                            End If
                        Next
                    Catch ex As Exception
                        MsgBox(ex.Message, , Me.Text)
                    End Try
                    ' Refilling the typed table lets it pick up the inserted rows, and this runs
                    ' even after a caught error.
                    Me.共通項目TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.共通項目)
                End Using

            End If
            ' Both サービス提供事業者 reads happen before Cn and Cn2 close: Dt3 supplies the rows to insert
            ' and the count of Dt4 is the gate.
            Dim Da3 As New OleDbDataAdapter("SELECT * FROM サービス提供事業者", Cn)
            Dim Dt3 As New DataTable
            Da3.Fill(Dt3)
            Dim Da4 As New OleDbDataAdapter("SELECT * FROM サービス提供事業者", Cn2)
            Dim Dt4 As New DataTable
            Da4.Fill(Dt4)
            Cn.Close()
            Cn2.Close()
            If Dt4.Rows.Count = 0 Then

                Using Cn3 As New OleDbConnection(接続文字列)
                    Dim Cm2 As OleDbCommand = Cn3.CreateCommand
                    Cn3.Open()
                    Try
                        For k = 0 To Dt3.Rows.Count - 1
                            ' The 12 columns pair by position with the 12 AddWithValue calls
                            ' below.
                            Cm2.CommandText = "INSERT INTO サービス提供事業者" & _
                            "(整理番号,居宅サービス業者番号,居宅サービス業者事業所名,郵便番号,居宅サービス業者事業所所在地,居宅サービス業者事業所連絡先,級地区分,サービス識別,担当介護支援専門員番号,実施年月,居住環境,介護の種類)" & _
                            " VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                            Cm2.Parameters.Clear()
                            ' Only 整理番号 is normalised with Val/CStr here; the other fields go in
                            ' as their text, with DBNull becoming "" through ToString.
                            Cm2.Parameters.AddWithValue("@整理番号", CStr(Val(Dt3.Rows(k)("整理番号").ToString)))
                            Cm2.Parameters.AddWithValue("@居宅サービス業者番号", Dt3.Rows(k)("居宅サービス業者番号").ToString)
                            Cm2.Parameters.AddWithValue("@居宅サービス業者事業所名", Dt3.Rows(k)("居宅サービス業者事業所名").ToString)
                            Cm2.Parameters.AddWithValue("@郵便番号", Dt3.Rows(k)("郵便番号").ToString)
                            Cm2.Parameters.AddWithValue("@居宅サービス業者事業所所在地", Dt3.Rows(k)("居宅サービス業者事業所所在地").ToString)
                            Cm2.Parameters.AddWithValue("@居宅サービス業者事業所連絡先", Dt3.Rows(k)("居宅サービス業者事業所連絡先").ToString)
                            Cm2.Parameters.AddWithValue("@級地区分", Dt3.Rows(k)("級地区分").ToString)
                            Cm2.Parameters.AddWithValue("@サービス識別", Dt3.Rows(k)("サービス識別").ToString)
                            Cm2.Parameters.AddWithValue("@担当介護支援専門員番号", Dt3.Rows(k)("担当介護支援専門員番号").ToString)
                            Cm2.Parameters.AddWithValue("@実施年月", Dt3.Rows(k)("実施年月").ToString)
                            Cm2.Parameters.AddWithValue("@居住環境", Dt3.Rows(k)("居住環境").ToString)
                            Cm2.Parameters.AddWithValue("@介護の種類", Dt3.Rows(k)("介護の種類").ToString)
                            Cm2.ExecuteNonQuery()
                        Next
                    Catch ex As Exception
                        MsgBox(ex.Message, , Me.Text)
                    End Try
                    ' Refilled so the typed table shows the copied provider rows.
                    Me.サービス提供事業者TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者)
                End Using

            End If
        End If
続きI:
        ' CnM stays open for all the queries that follow and is closed right after the 利用者負担段階区分
        ' read.
        Dim CnM As New OleDbConnection(接続文字列)
        CnM.Open()
        Dim Da6 As New OleDbDataAdapter("SELECT * FROM 介護記録サブ", CnM)
        Dim Dt6 As New DataTable
        Da6.Fill(Dt6)
        'データベースに記録がない時、現在の年月を設定する
        If Dt6.Rows.Count = 0 Then
            '現在の月が1月の場合
            If Month(Now) = 1 Then
                ' The default is the previous month in Heisei form, where the year is Year minus
                ' 1988; in January the year drops by one as well, e.g. January 2015 gives
                ' "H26.12".
                cbo実施年月.Text = "H" & CStr(Year(Now) - 1988 - 1) & ".12"
            '現在の月が11月～12月の場合
            ElseIf Month(Now) - 10 > 0 Then
                ' For November and December the previous month is 10 or 11 and already has two
                ' digits, e.g. November 2015 gives "H27.10".
                cbo実施年月.Text = "H" & CStr(Year(Now) - 1988) & "." & (CStr(Month(Now) - 1))
            Else '現在の月が2月～10月の場合
                ' Months 2 to 10 yield 1 to 9, padded with "0", e.g. March 2015 gives "H27.02", so
                ' the month part always has two digits.
                cbo実施年月.Text = "H" & CStr(Year(Now) - 1988) & ".0" & (CStr(Month(Now) - 1))
            End If
        Else
            'データベースに記録がある時、最新実施年月までのデータを呼び出す
            Dim Da7 As New OleDbDataAdapter("SELECT Max(実施年月) As 実施年月 FROM 介護記録サブ", CnM)
            Dim Dt7 As New DataTable
            Da7.Fill(Dt7)
            ' The aggregate query returns exactly one row, and its 実施年月 value becomes the combo
            ' text.
            cbo実施年月.Text = Dt7.Rows(0)("実施年月").ToString
        End If
        Dim Da1 As New OleDbDataAdapter("SELECT * FROM 共通項目 ORDER BY 整理番号 ASC", CnM)
        Dim Dt1 As New DataTable
        Da1.Fill(Dt1)
        ' Binding the ordered table makes its first record, the one with the lowest 整理番号, current
        ' for controls bound to 共通項目BindingSource; the 提供サービス表示 calls run after this binding.
        Me.共通項目BindingSource.DataSource = Dt1
        提供サービス表示.介護の種類()
        提供サービス表示.年齢表示()
        提供サービス表示.公費給付表示()

        If txt整理番号.Text = "" Then
            ' If the text box is still empty, 1 is used so the 介護記録マスタ query below has a number.
            txt整理番号.Text = CStr(1)
        End If

        ' The care-level list depends on the checked radio button; if none of these is checked,
        ' the items stay as they were.
        If opt日常生活支援総合事業.Checked = True Then
            cbo介護区分.Items.Clear()
            cbo介護区分.Items.Add("事業対象者")
            cbo介護区分.Items.Add("要支援1")
            cbo介護区分.Items.Add("要支援2")
        ElseIf rdb介護給付.Checked = True Or rdb予防給付.Checked = True Or rdb地域密着型.Checked = True Then
            cbo介護区分.Items.Clear()
            cbo介護区分.Items.Add("要支援1")
            cbo介護区分.Items.Add("要支援2")
            cbo介護区分.Items.Add("要介護1")
            cbo介護区分.Items.Add("要介護2")
            cbo介護区分.Items.Add("要介護3")
            cbo介護区分.Items.Add("要介護4")
            cbo介護区分.Items.Add("要介護5")
        End If

        ' Val turns the text into a number for the concatenated WHERE clause, e.g. "7" gives
        ' 整理番号=7.
        Dim Da8 As New OleDbDataAdapter("SELECT 介護記録マスタ.* FROM 介護記録マスタ WHERE 介護記録マスタ.整理番号=" & Val(txt整理番号.Text), CnM)
        Dim Dt8 As New DataTable
        Da8.Fill(Dt8)
        If Dt8.Rows.Count > 0 Then
            ' CBool reads the field's text, so the stored value must convert to Boolean, such as
            ' "True", "False" or a number; the pair of option buttons is set from it.
            If CBool(Dt8.Rows(0)("緊急時診療有").ToString) = True Then
                opt緊急時施設治療有.Checked = True
            Else
                opt緊急時施設治療無.Checked = True
            End If
            If CBool(Dt8.Rows(0)("特定診療有").ToString) = True Then
                opt特定診療有.Checked = True
            Else
                opt特定診療無.Checked = True
            End If
            ' Zero values in the second and third 公費 fields are shown as blank, but only when a
            ' 介護記録マスタ row exists.
            If txt公費2負担者番号.Text = "0" Then
                txt公費2負担者番号.Text = ""
            End If
            If txt公費3負担者番号.Text = "0" Then
                txt公費3負担者番号.Text = ""
            End If
            If txt公費2受給者番号.Text = "0" Then
                txt公費2受給者番号.Text = ""
            End If
            If txt公費3受給者番号.Text = "0" Then
                txt公費3受給者番号.Text = ""
            End If
            If txt公費日数の割合2.Text = "0" Then
                txt公費日数の割合2.Text = ""
            End If
            If txt公費日数の割合3.Text = "0" Then
                txt公費日数の割合3.Text = ""
            End If

            If txt公費2給付率.Text = "0" Then
                txt公費2給付率.Text = ""
            End If
            If txt公費3給付率.Text = "0" Then
                txt公費3給付率.Text = ""
            End If

        Else
            ' With no 介護記録マスタ row, both option pairs default to 無.
            opt特定診療無.Checked = True
            opt緊急時施設治療無.Checked = True
        End If

        ' GROUP BY over both selected columns yields each 居住環境/説明 pair once, so repeated rows do
        ' not repeat in the list.
        Dim Da9 As New OleDbDataAdapter("SELECT 居住環境.居住環境, 居住環境.説明 FROM 居住環境 GROUP BY 居住環境.居住環境, 居住環境.説明;", CnM)
        Dim Dt9 As New DataTable
        Da9.Fill(Dt9)
        cbo居住環境.DataSource = Dt9

        ' The same grouping gives distinct 利用者負担段階/対象者 pairs for the stage combo.
        Dim Da10 As New OleDbDataAdapter("SELECT 利用者負担段階区分.利用者負担段階, 利用者負担段階区分.対象者 FROM 利用者負担段階区分 GROUP BY 利用者負担段階区分.利用者負担段階, 利用者負担段階区分.対象者;", CnM)
        Dim Dt10 As New DataTable
        Da10.Fill(Dt10)
        CnM.Close()
        cbo利用者負担段階.DataSource = Dt10

        'cbo利用者負担段階など幅設定
        Dim cb As ComboBox
        ' 所得段階
        cb = cbo利用者負担段階
        ' With OwnerDrawFixed the items are painted by DrawItem handling rather than by the
        ' control, all at one fixed height.
        cb.DrawMode = DrawMode.OwnerDrawFixed
        cb.DropDownStyle = ComboBoxStyle.DropDown
        Using g As System.Drawing.Graphics = CreateGraphics()
            ' haba(0) and haba(1) get the width of 8 and of 65 "#" characters in the form's font,
            ' one per column; the "#" string only serves as a width sample.
            haba(0) = g.MeasureString(StrDup(8, "#"), Font)
            haba(1) = g.MeasureString(StrDup(65, "#"), Font)
        End Using
        For L = 0 To 6
            ' Width <> Nothing compares a Single with 0, so only entries with a nonzero width get
            ' 4 extra units of padding.
            If haba(L).Width <> Nothing Then
                With haba(L) : .Width += 4 : End With
            End If
        Next
        ' The value upGetHabaTotal returns after the padding becomes the drop-down width.
        cb.DropDownWidth = upGetHabaTotal()
        cb = Nothing

        ' 居住環境
        cb = cbo居住環境
        cb.DrawMode = DrawMode.OwnerDrawFixed
        cb.DropDownStyle = ComboBoxStyle.DropDown
        Using g As System.Drawing.Graphics = CreateGraphics()
            ' 居住環境 uses samples of 14 and 75 characters, overwriting haba(0) and haba(1) before
            ' the same padding and width call.
            haba(0) = g.MeasureString(StrDup(14, "#"), Font)
            haba(1) = g.MeasureString(StrDup(75, "#"), Font)
        End Using
        For M = 0 To 6
            If haba(M).Width <> Nothing Then
                With haba(M) : .Width += 4 : End With
            End If
        Next
        cb.DropDownWidth = upGetHabaTotal()
        cb = Nothing

        If Dt1.Rows.Count > 0 Then
            ' When rows exist, the stage of the first record (lowest 整理番号) is shown, with DBNull
            ' turned into "" by ToString; with no rows the text is cleared.
            If IsDBNull(Dt1.Rows(0)("利用者負担段階").ToString) = True Then
                cbo利用者負担段階.Text = ""
            Else
                cbo利用者負担段階.Text = Dt1.Rows(0)("利用者負担段階").ToString
            End If
        Else
            cbo利用者負担段階.Text = ""
        End If
        ' The 特定疾患 options and the per-公費 meal-provision labels and text boxes start hidden when
        ' the form opens.
        opt特定疾患11.Visible = False
        opt特定疾患12.Visible = False
        opt特定疾患21.Visible = False
        opt特定疾患22.Visible = False
        opt特定疾患31.Visible = False
        opt特定疾患32.Visible = False
        lbl公費1対象食事提供延べ日数.Visible = False
        lbl公費2対象食事提供延べ日数.Visible = False
        lbl公費3対象食事提供延べ日数.Visible = False
        lbl公費1食事提供請求額.Visible = False
        lbl公費2食事提供請求額.Visible = False
        lbl公費3食事提供請求額.Visible = False
        txt公費1対象食事提供延べ日数.Visible = False
        txt公費2対象食事提供延べ日数.Visible = False
        txt公費3対象食事提供延べ日数.Visible = False
        txt公費1食事提供請求額.Visible = False
        txt公費2食事提供請求額.Visible = False
        txt公費3食事提供請求額.Visible = False

        ' 利用者表示 runs only after the combos, option buttons and hidden fields are set.
        Call 提供サービス表示.利用者表示()

        'ヘルプの設定
        With HelpProvider1
            Dim helpfname As String = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
            ' HelpNamespace points at a .chm file at a fixed path, and SetShowHelp on the form
            ' enables F1 help for it.
            .HelpNamespace = helpfname
            .SetShowHelp(Me, True)

            ' These strings are shown when F1 is pressed while the 氏名 box or the postal-code
            ' button has focus.
            .SetHelpString(Me.氏名, "入力後、「Enter」キーを押すと、自動的に「よみ」が入力されます。")
            .SetShowHelp(Me.氏名, True)

            .SetHelpString(Me.btn郵便番号住所変換0, "〒番号入力後、このボタンを押すと都道府県名無の住所(町名まで）が入力されます。")
            .SetShowHelp(Me.btn郵便番号住所変換0, True)
        End With

    End Sub
#End Region

End Class
