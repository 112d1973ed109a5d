' Lets a user browse service codes in the 日常生活支援総合事業 category and saves care-plan details before
' the form opens. Each category toggle reads rows from the service-code Jet database whose code
' starts with a fixed two-letter prefix and shows them in DataGridView1. It then calls tglColor to
' clear the highlights and marks the clicked toggle in LightCyan. The category radio handlers
' decide which toggle panel is visible, and tglColor uses the same radio state to pick which group
' of toggles to reset. The module's 表示 writes 利用者登録's care-plan fields to 共通項目 and then shows this
' form.
Imports System.Data.OleDb
Partial Public Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for the fifteen 日常生活支援総合事業 toggles. rdb日常生活支援総合事業_Click makes it visible and hides
    ''' the other category panels.
    ''' </summary>
    Friend WithEvents pnl日常生活支援総合事業 As System.Windows.Forms.Panel
    Friend WithEvents tgl通所型独自定率 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl訪問型独自定率 As System.Windows.Forms.RadioButton
    Friend WithEvents tglその他見守り定率 As System.Windows.Forms.RadioButton
    Friend WithEvents tglその他配食定率 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl通所型独自 As System.Windows.Forms.RadioButton
    Friend WithEvents tglその他その他定額 As System.Windows.Forms.RadioButton
    Friend WithEvents tglその他その他定率 As System.Windows.Forms.RadioButton
    Friend WithEvents tglその他見守り定額 As System.Windows.Forms.RadioButton
    Friend WithEvents tglその他配食定額 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl通所型独自定額 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl介護予防ケアマネ As System.Windows.Forms.RadioButton
    Friend WithEvents tgl通所型 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl訪問型独自定額 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl訪問型独自 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl訪問型 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Category selector for this panel. tglColor checks its Checked state to decide whether to
    ''' reset the fifteen toggles declared above.
    ''' </summary>
    Friend WithEvents rdb日常生活支援総合事業 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Lists the codes that start with 'AA'. Its siblings below follow the same pattern with 'AB'
    ''' through 'AF'.
    ''' </summary>
    Private Sub tglその他配食定額_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglその他配食定額.Click
        ' Each click opens a new connection to a fixed absolute path. Fill opens and closes a
        ' closed connection by itself, so there is no explicit Open here.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AA%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        ' An empty result disables this toggle, so it cannot be clicked again. DataGridView1 keeps
        ' whatever table an earlier click bound to it.
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            ' Sizes the first column to its header text. The index refers to the first column of
            ' the table bound just above.
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tglその他配食定額.Enabled = False
        End If
        ' The reset runs before the highlight so that only the clicked toggle stays LightCyan. If
        ' the order were reversed, the toggle would be painted and then cleared at once.
        Call tglColor()
        If tglその他配食定額.Checked = True Then tglその他配食定額.BackColor = Color.LightCyan
    End Sub

    Private Sub tglその他見守り定率_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglその他見守り定率.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' Rows whose サービスコード starts with 'AB' match. A code starting 'AC' would not.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AB%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tglその他見守り定率.Enabled = False
        End If
        ' Unlike the sibling handlers, this one resets the highlights only when the toggle ends up
        ' checked. An unchecked click therefore leaves the earlier highlights as they were.
        If tglその他見守り定率.Checked = True Then
            Call tglColor()
            tglその他見守り定率.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tglその他見守り定額_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglその他見守り定額.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AC%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tglその他見守り定額.Enabled = False
        End If
        Call tglColor()
        If tglその他見守り定額.Checked = True Then tglその他見守り定額.BackColor = Color.LightCyan
    End Sub

    Private Sub tglその他その他定率_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglその他その他定率.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AD%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tglその他その他定率.Enabled = False
        End If
        Call tglColor()
        If tglその他その他定率.Checked = True Then tglその他その他定率.BackColor = Color.LightCyan
    End Sub

    Private Sub tglその他その他定額_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglその他その他定額.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AE%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tglその他その他定額.Enabled = False
        End If
        Call tglColor()
        If tglその他その他定額.Checked = True Then tglその他その他定額.BackColor = Color.LightCyan
    End Sub

    ''' <summary>
    ''' Uses the same pattern with prefix 'AF'. The query, the disable-on-empty rule and the
    ''' highlight order match the handlers above.
    ''' </summary>
    Private Sub tgl介護予防ケアマネ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl介護予防ケアマネ.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AF%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tgl介護予防ケアマネ.Enabled = False
        End If
        Call tglColor()
        If tgl介護予防ケアマネ.Checked = True Then tgl介護予防ケアマネ.BackColor = Color.LightCyan
    End Sub

    ''' <summary>
    ''' Shows only the 日常生活支援総合事業 panel and hides the other three. The Checked test skips the layout
    ''' change when the click leaves the button unchecked.
    ''' </summary>
    Private Sub rdb日常生活支援総合事業_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb日常生活支援総合事業.Click
        If rdb日常生活支援総合事業.Checked = True Then
            pnl介護給付.Visible = False
            pnl介護予防.Visible = False
            pnl地域密着型.Visible = False
            pnl日常生活支援総合事業.Visible = True
            ' Raises TextBox11 above the panel that was just shown, so the newly visible panel
            ' does not cover it.
            TextBox11.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Shows only the 介護予防 panel. This is the same pattern as the handler above, applied to a
    ''' different category.
    ''' </summary>
    Private Sub rdb予防給付_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb予防給付.Click
        If rdb予防給付.Checked = True Then
            pnl介護給付.Visible = False
            pnl介護予防.Visible = True
            pnl地域密着型.Visible = False
            pnl日常生活支援総合事業.Visible = False
            TextBox11.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Resets toggle backgrounds to SystemColors.Control, one group per category radio button that
    ''' is checked. The four If blocks are independent, so a group whose radio is unchecked keeps
    ''' its colours. Callers rely on this running before they paint the clicked toggle LightCyan.
    ''' </summary>
    Private Sub tglColor()
        If rdb介護給付.Checked = True Then
            tgl訪問介護.BackColor = SystemColors.Control
            tgl訪問入浴介護.BackColor = SystemColors.Control
            tgl訪問看護.BackColor = SystemColors.Control
            tgl訪問リハ.BackColor = SystemColors.Control
            tgl通所介護.BackColor = SystemColors.Control
            tgl通所リハ.BackColor = SystemColors.Control
            tgl福祉用具貸与.BackColor = SystemColors.Control
            tgl短期入所生活.BackColor = SystemColors.Control
            tgl短期入所療養老健.BackColor = SystemColors.Control
            tgl短期入所療養医療.BackColor = SystemColors.Control
            tgl居宅介護支援.BackColor = SystemColors.Control
            tgl居宅療養管理指導.BackColor = SystemColors.Control
            tgl特定施設入居者生活介護短期利用.BackColor = SystemColors.Control
            tgl特定施設入居者生活介護短期利用以外.BackColor = SystemColors.Control
            tgl介護老人福祉施設.BackColor = SystemColors.Control
            tgl介護老人保健施設.BackColor = SystemColors.Control
            tgl介護老人療養施設.BackColor = SystemColors.Control
            tgl特定入所者介護.BackColor = SystemColors.Control
        End If
        ' The 予防給付 group of toggles, reset only while rdb予防給付 is checked.
        If rdb予防給付.Checked = True Then
            tgl介護予防訪問介護.BackColor = SystemColors.Control
            tgl介護予防訪問入浴介護.BackColor = SystemColors.Control
            tgl介護予防訪問看護.BackColor = SystemColors.Control
            tgl介護予防訪問リハ.BackColor = SystemColors.Control
            tgl介護予防通所介護.BackColor = SystemColors.Control
            tgl介護予防通所リハ.BackColor = SystemColors.Control
            tgl介護予防福祉用具貸与.BackColor = SystemColors.Control
            tgl介護予防短期入所生活介護.BackColor = SystemColors.Control
            tgl介護予防短期入所療養老健.BackColor = SystemColors.Control
            tgl介護予防短期入所療養医療施設.BackColor = SystemColors.Control
            tgl介護予防支援.BackColor = SystemColors.Control
            tgl介護予防療養管理指導.BackColor = SystemColors.Control
            tgl介護予防特定施設入居者生活介護.BackColor = SystemColors.Control
            tgl特定入所者介護予防.BackColor = SystemColors.Control
        End If
        If rdb地域密着型.Checked = True Then
            tgl定期巡回随時対応訪問介護訪問看護.BackColor = SystemColors.Control
            tgl夜間対応型訪問介護.BackColor = SystemColors.Control
            tgl認知症対応型通所介護.BackColor = SystemColors.Control
            tgl小規模多機能型居宅介護短期利用以外.BackColor = SystemColors.Control
            tgl小規模多機能型居宅介護短期利用.BackColor = SystemColors.Control
            tgl認知症対応型共同生活介護短期利用以外.BackColor = SystemColors.Control
            tgl認知症対応型共同生活介護短期利用.BackColor = SystemColors.Control
            tgl地域密着型特定施設入居者生活介護短期利用以外.BackColor = SystemColors.Control
            tgl地域密着型特定施設入居者生活介護短期利用.BackColor = SystemColors.Control
            tgl地域密着型介護老人福祉施設入所者生活介護.BackColor = SystemColors.Control
            tgl複合型サービス短期利用以外.BackColor = SystemColors.Control
            tgl複合型サービス短期利用.BackColor = SystemColors.Control
            tgl地域密着型通所介護.BackColor = SystemColors.Control
            tgl介護予防認知症対応型通所介護.BackColor = SystemColors.Control
            tgl介護予防小規模多機能型居宅介護短期利用以外.BackColor = SystemColors.Control
            tgl介護予防小規模多機能型居宅介護短期利用.BackColor = SystemColors.Control
            tgl介護予防認知症対応型共同生活介護短期利用以外.BackColor = SystemColors.Control
            tgl介護予防認知症対応型共同生活介護短期利用.BackColor = SystemColors.Control
            tgl特定入所者介護地域密着型.BackColor = SystemColors.Control
        End If
        ' Resets all fifteen toggles declared at the top, including the ones that have no handler
        ' here.
        If rdb日常生活支援総合事業.Checked = True Then
            tgl訪問型.BackColor = SystemColors.Control
            tgl訪問型独自.BackColor = SystemColors.Control
            tgl訪問型独自定率.BackColor = SystemColors.Control
            tgl訪問型独自定額.BackColor = SystemColors.Control
            tgl通所型.BackColor = SystemColors.Control
            tgl通所型独自.BackColor = SystemColors.Control
            tgl通所型独自定率.BackColor = SystemColors.Control
            tgl通所型独自定額.BackColor = SystemColors.Control
            tglその他配食定率.BackColor = SystemColors.Control
            tglその他配食定額.BackColor = SystemColors.Control
            tglその他見守り定率.BackColor = SystemColors.Control
            tglその他見守り定額.BackColor = SystemColors.Control
            tglその他その他定率.BackColor = SystemColors.Control
            tglその他その他定額.BackColor = SystemColors.Control
            tgl介護予防ケアマネ.BackColor = SystemColors.Control
        End If

    End Sub

End Class

''' <summary>
''' Entry point that saves the care-plan data and then opens the 提供サービス_実績フォロー form.
''' </summary>
Module 提供サービス実績フォロー表示
    ''' <summary>
    ''' Saves only while 利用者登録 is open and a 共通項目 row exists for its 整理番号. In every case it ends by
    ''' showing 提供サービス_実績フォロー.
    ''' </summary>
    Public Sub 表示()
        If 利用者登録.Visible = True Then
            Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
            ' Val turns the typed number into a numeric key. For example, "12" and "12a" both give
            ' 12, and an empty box gives 0, so only a row numbered 0 could match.
            Dim da As New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=" & Val(利用者登録.txt整理番号.Text), cn)
            Dim ds As New DataTable
            da.Fill(ds)
            ' This existence check decides whether any UPDATE runs. If the number has no row,
            ' nothing is written, and no new row is inserted.
            If ds.Rows.Count > 0 Then
                With 利用者登録
                    ' A second connection is opened for the writes and is closed when the Using
                    ' block ends. The first connection was used only by Fill.
                    Using cn2 As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                        Dim cmd As OleDbCommand = cn2.CreateCommand
                        cn2.Open()
                        ' Care-plan fields are written only while the panel that holds them is
                        ' enabled. Otherwise the stored values stay unchanged.
                        If .pnl居宅サービス計画.Enabled = True Then
                            ' The OleDb provider binds each '?' by position, not by name. The
                            ' AddWithValue calls below must therefore follow the same order as the
                            ' SET list.
                            cmd.CommandText = "UPDATE 共通項目 SET 居宅サービス計画作成依頼届出月日 =?, " & _
                                "介護支援事業所 =?, " & _
                                "介護支援事業所番号 =?, " & _
                                "介護支援事業所郵便番号 =?, " & _
                                "介護支援事業所所在地 =?, " & _
                                "介護支援事業所連絡先 =?, " & _
                                "担当者名 =?, " & _
                                "メールアドレス =? " & _
                                "WHERE 整理番号=" & Val(.txt整理番号.Text)
                            ' Each parameter receives the control's text. An empty box stores an
                            ' empty string rather than Null.
                            cmd.Parameters.AddWithValue("@居宅サービス計画作成依頼届出月日", IIf(.居宅サービス計画作成依頼届出月日.Text = "", "", .居宅サービス計画作成依頼届出月日.Text))
                            cmd.Parameters.AddWithValue("@介護支援事業所", IIf(.介護支援事業所.Text = "", "", .介護支援事業所.Text))
                            cmd.Parameters.AddWithValue("@介護支援事業所番号", IIf(.cbo介護支援事業所番号.Text = "", "", .cbo介護支援事業所番号.Text))
                            cmd.Parameters.AddWithValue("@介護支援事業所郵便番号", IIf(.介護支援事業所郵便番号.Text = "", "", .介護支援事業所郵便番号.Text))
                            cmd.Parameters.AddWithValue("@介護支援事業所所在地", IIf(.介護支援事業所所在地.Text = "", "", .介護支援事業所所在地.Text))
                            cmd.Parameters.AddWithValue("@介護支援事業所連絡先", IIf(.介護支援事業所連絡先.Text = "", "", .介護支援事業所連絡先.Text))
                            cmd.Parameters.AddWithValue("@担当者名", IIf(.担当者名.Text = "", "", .担当者名.Text))
                            cmd.Parameters.AddWithValue("@メールアドレス", IIf(.メールアドレス.Text = "", "", .メールアドレス.Text))
                            cmd.ExecuteNonQuery()
                            ' Clearing the parameters lets the same command run the statements
                            ' below, which have no placeholders. Leftover parameters would not
                            ' match them.
                            cmd.Parameters.Clear()
                            ' The plan type is stored as the text '1', '2' or '3'. Each checked
                            ' option runs its own UPDATE, so if several are checked the last one
                            ' wins. If none is checked, the stored value stays unchanged.
                            If .opt居宅介護支援事業所作成.Checked = True Then
                                cmd.CommandText = "UPDATE 共通項目 SET 居宅サービス計画 ='1' WHERE 整理番号=" & Val(.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            If .opt自己作成.Checked = True Then
                                cmd.CommandText = "UPDATE 共通項目 SET 居宅サービス計画 ='2' WHERE 整理番号=" & Val(.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                            ' Marks the plan as prepared by a 介護予防支援 office. It uses the same
                            ' WHERE key as the updates above.
                            If .opt介護予防支援事業所作成.Checked = True Then
                                cmd.CommandText = "UPDATE 共通項目 SET 居宅サービス計画 ='3' WHERE 整理番号=" & Val(.txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                            End If
                        End If
                    End Using
                End With
            End If
        End If
        提供サービス_実績フォロー.Show()
    End Sub
End Module
