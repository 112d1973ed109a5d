' Handles each tab switch on the recipient registration form by loading and saving the current
' recipient's data, keyed by the number in txt整理番号. Each switch first fills defaults (next number,
' reading, benefit rate, certification end) and picks the stay-type or home-service layout from
' the care type. It then runs the block for the tab being entered: index 0 loads care-record
' options, 1 loads status fields, 2 inserts or updates 共通項目, 3 inserts or updates サービス提供事業者 and
' loads limit amounts, and 4 saves insurer fields and loads care-plan office data. A final
' care-type check enables or blanks the care-plan panel. Reads share one connection, UPDATE
' commands open their own connections, and new rows go through the typed dataset's table adapters.
Imports System.Globalization.JapaneseCalendar
Imports System.Data.OleDb
Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after SelectedIndex has already changed, so every SelectedIndex test below refers to
    ''' the tab being entered, not the one being left. The blocks are not exclusive by design of the
    ''' flow: the default and layout steps run on every switch, then at most one tab block, then the
    ''' care-plan check at the end.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Shared by every read in the handler. While it is closed, each Fill opens and closes it
        ' by itself; after the explicit Open in the index 2 block it stays open for the remaining
        ' adapters in that call.
        Dim con As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Dim cb As OleDbDataAdapter
        Dim dtb As DataTable

        ' Entering the first tab reloads the two yes/no option pairs from the care record for the
        ' chosen service month and recipient.
        If Me.TabControl1.SelectedIndex = 0 Then
            Dim daKiroku As OleDbDataAdapter
            Dim dt As DataTable
            ' The recipient number is joined into the SQL after Val, so an empty box becomes 0 and
            ' text such as "12a" becomes 12. Only the service month is bound, as the single
            ' positional parameter.
            daKiroku = New OleDbDataAdapter("SELECT * FROM 介護記録マスタ WHERE 実施年月=? AND 整理番号=" & Val(Me.txt整理番号.Text), con)
            daKiroku.SelectCommand.Parameters.AddWithValue("?", Me.cbo実施年月.Text)
            dt = New DataTable
            daKiroku.Fill(dt)
            ' With no matching care record the four option buttons keep whatever state they
            ' already had.
            If dt.Rows.Count > 0 Then
                ' A stored 1 selects the 有 option; any other value selects 無. Only the first
                ' matching record is read.
                If dt(0)("緊急時診療有") = 1 Then
                    Me.opt緊急時施設治療有.Checked = True
                Else
                    Me.opt緊急時施設治療無.Checked = True
                End If
                If dt(0)("特定診療有") = 1 Then
                    Me.opt特定診療有.Checked = True
                Else
                    Me.opt特定診療無.Checked = True
                End If
            End If
        End If

        ' ORDER BY makes the last row the one with the highest number; without it the row order
        ' from the database is not defined and the next-number step below could pick any row.
        cb = New OleDbDataAdapter("SELECT * FROM 共通項目 ORDER BY 整理番号", con)
        dtb = New DataTable
        cb.Fill(dtb)
        If dtb.Rows.Count > 0 Then
            ' Runs only when the number box is empty, so a recipient already on screen keeps their
            ' number. Example: stored numbers 1, 2 and 5 put 5 in the last row, so the box gets 6.
            If Me.txt整理番号.Text = "" Then
                ' New numbers come from the highest stored number plus one. On an empty table
                ' this block does not run and the box stays empty.
                Me.txt整理番号.Text = Val(dtb.Rows(dtb.Rows.Count - 1)("整理番号").ToString) + 1
            End If
            ' kanjiTokana is called only while よみ is empty; a reading already present skips the
            ' call on every later switch.
            If Me.よみ.Text = "" Then Call kanjiTokana()
            ' An empty benefit rate gets 90; the value is later stored through Val when the
            ' recipient is saved on the index 2 tab.
            If Me.txt保険給付率.Text = "" Then Me.txt保険給付率.Text = 90
            ' Both boxes are tested, so an end date typed by the user is never replaced; the
            ' default is derived only once, on the first switch after a start is entered.
            If Me.txt認定有効期間開始.Text <> "" And Me.txt認定有効期間終了.Text = "" Then
                '6ヶ月後の日付を取得
                Dim ss As String = Me.txt認定有効期間開始.Text
                Dim z0 As OleDbDataAdapter
                Dim dt0 As DataTable
                ' The date arithmetic is done by the database in a SELECT with no FROM, with the
                ' start text as the only bound parameter; the database converts that text to a
                ' date.
                z0 = New OleDbDataAdapter("SELECT DATEADD(Month,6, ?)", con)
                z0.SelectCommand.Parameters.AddWithValue("?", ss)
                dt0 = New DataTable
                z0.Fill(dt0)
                ' The single result cell is converted to text for the box, in the database's date
                ' format rather than the one typed for the start.
                Me.txt認定有効期間終了.Text = dt0.Rows(0)(0)
            End If
        End If


        Dim cbo As OleDbDataAdapter
        Dim dt1 As DataTable
        ' This second query over the same table is used only for its row count, which decides
        ' between the two layout blocks below.
        cbo = New OleDbDataAdapter("SELECT * FROM 共通項目", con)
        dt1 = New DataTable
        cbo.Fill(dt1)

        ' The layout switch appears twice, here for an empty table and again inside the non-empty
        ' branch, so it runs on every tab switch either way.
        If dt1.Rows.Count = 0 Then
            ' The care type must match one of these texts exactly. Any other text, including an
            ' empty box, takes the home-service layout in the Else branch.
            If Me.cbo介護の種類.Text = "短期入所生活介護" Or Me.cbo介護の種類.Text = "短期入所療養介護(介護老人保健施設)" Or Me.cbo介護の種類.Text = "短期入所療養介護(医療施設等)" Or Me.cbo介護の種類.Text = "地域密着型介護老人福祉施設" Or Me.cbo介護の種類.Text = "特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用以外)" Or Me.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用)" Or Me.cbo介護の種類.Text = "地域密着型特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "介護老人福祉施設" Or Me.cbo介護の種類.Text = "介護老人保健施設" Or Me.cbo介護の種類.Text = "介護老人療養施設" Or Me.cbo介護の種類.Text = "介護予防短期入所生活介護" Or Me.cbo介護の種類.Text = "介護予防短期入所療養介護(介護老人保健施設)" Or Me.cbo介護の種類.Text = "介護予防短期入所療養介護(医療施設等)" Or Me.cbo介護の種類.Text = "介護予防特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "介護予防特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用以外)" Or Me.cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用)" Then
                ' Stay-type layout: admission period, before-admission and after-discharge panels
                ' with their labels are shown, and the entitlement period and stop-reason panels
                ' are hidden together with Panel23 and Panel24.
                Me.Panel23.Visible = False
                Me.Panel24.Visible = False
                Me.pnl入所期間.Visible = True
                Me.pnl入所前の状況.Visible = True
                Me.pnl退所後の状況.Visible = True

                Me.lbl入所期間.Visible = True
                Me.lbl入所前の状況.Visible = True
                Me.lbl退所後の状況.Visible = True

                Me.pnl受給期間.Visible = False
                Me.lbl受給期間.Visible = False
                Me.pnl中止理由.Visible = False
                Me.lbl中止理由.Visible = False
            Else
                ' Home-service layout, the exact mirror of the branch above, so every panel
                ' touched there is set the other way here.
                Me.Panel23.Visible = True
                Me.Panel24.Visible = True
                Me.pnl入所期間.Visible = False
                Me.pnl入所前の状況.Visible = False
                Me.pnl退所後の状況.Visible = False

                Me.lbl入所期間.Visible = False
                Me.lbl入所前の状況.Visible = False
                Me.lbl退所後の状況.Visible = False

                Me.pnl受給期間.Visible = True
                Me.lbl受給期間.Visible = True
                Me.pnl中止理由.Visible = True
                Me.lbl中止理由.Visible = True
            End If
        End If

        ' Everything below in this block needs at least one stored recipient; on an empty table
        ' the reduction and public-funding controls are left as they were.
        If dt1.Rows.Count > 0 Then
            If Me.txt整理番号.Text = "" Then
                Me.txt整理番号.Text = dt1.Rows.Count + 1
            End If
            If Me.よみ.Text = "" Then Call kanjiTokana()
            If Me.txt保険給付率.Text = "" Then Me.txt保険給付率.Text = 90
            If Me.txt認定有効期間開始.Text <> "" And Me.txt認定有効期間終了.Text = "" Then
                '6ヶ月後の日付を取得
                Dim ss As String = Me.txt認定有効期間開始.Text
                Dim z0 As OleDbDataAdapter
                Dim dt0 As DataTable
                z0 = New OleDbDataAdapter("SELECT DATEADD(Month,6, ?)", con)
                z0.SelectCommand.Parameters.AddWithValue("?", ss)
                dt0 = New DataTable
                z0.Fill(dt0)
                Me.txt認定有効期間終了.Text = dt0.Rows(0)(0)
            End If

            ' Reduction fields start hidden on each switch; which reduction option is checked then
            ' depends only on whether the reduction-rate box holds text, even though that box is
            ' now hidden.
            Me.txt確認番号.Visible = False
            Me.txt軽減率.Visible = False
            Me.lbl確認番号.Visible = False
            Me.lbl軽減率.Visible = False
            If Me.txt軽減率.Text = "" Then
                Me.opt社旗福祉法人等による軽減無.Checked = True
            Else
                Me.opt社旗福祉法人等による軽減有.Checked = True
            End If
            ' Same care-type list and the same two layouts as the empty-table block above; both
            ' copies must be kept in step when a care type is added or renamed.
            If Me.cbo介護の種類.Text = "短期入所生活介護" Or Me.cbo介護の種類.Text = "短期入所療養介護(介護老人保健施設)" Or Me.cbo介護の種類.Text = "短期入所療養介護(医療施設等)" Or Me.cbo介護の種類.Text = "地域密着型介護老人福祉施設" Or Me.cbo介護の種類.Text = "特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用以外)" Or Me.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用)" Or Me.cbo介護の種類.Text = "地域密着型特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "介護老人福祉施設" Or Me.cbo介護の種類.Text = "介護老人保健施設" Or Me.cbo介護の種類.Text = "介護老人療養施設" Or Me.cbo介護の種類.Text = "介護予防短期入所生活介護" Or Me.cbo介護の種類.Text = "介護予防短期入所療養介護(介護老人保健施設)" Or Me.cbo介護の種類.Text = "介護予防短期入所療養介護(医療施設等)" Or Me.cbo介護の種類.Text = "介護予防特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "介護予防特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用以外)" Or Me.cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用)" Then
                Me.Panel23.Visible = False
                Me.Panel24.Visible = False
                Me.pnl入所期間.Visible = True
                Me.pnl入所前の状況.Visible = True
                Me.pnl退所後の状況.Visible = True

                Me.lbl入所期間.Visible = True
                Me.lbl入所前の状況.Visible = True
                Me.lbl退所後の状況.Visible = True

                Me.pnl受給期間.Visible = False
                Me.lbl受給期間.Visible = False
                Me.pnl中止理由.Visible = False
                Me.lbl中止理由.Visible = False
            Else
                Me.Panel23.Visible = True
                Me.Panel24.Visible = True
                Me.pnl入所期間.Visible = False
                Me.pnl入所前の状況.Visible = False
                Me.pnl退所後の状況.Visible = False

                Me.lbl入所期間.Visible = False
                Me.lbl入所前の状況.Visible = False
                Me.lbl退所後の状況.Visible = False

                Me.pnl受給期間.Visible = True
                Me.lbl受給期間.Visible = True
                Me.pnl中止理由.Visible = True
                Me.lbl中止理由.Visible = True
            End If
            ' When the 無 option is checked, the 有 option stays visible so the user can still
            ' switch to it, while the rate and confirmation-number fields stay hidden.
            If Me.opt社旗福祉法人等による軽減無.Checked = True Then
                Me.opt社旗福祉法人等による軽減有.Visible = True
                Me.opt社旗福祉法人等による軽減無.Checked = True
                Me.txt軽減率.Visible = False
                Me.lbl軽減率.Visible = False
                Me.txt確認番号.Visible = False
                Me.lbl確認番号.Visible = False
            End If
            ' Val reads the first funding payer number, so "123456" enables all three funding
            ' slots, while an empty box or text starting with a letter gives 0 and changes
            ' nothing; nothing here disables the slots again.
            If Val(Me.txt公費1負担者番号.Text) > 0 Then
                Me.opt公費給付有.Checked = True
                Me.txt公費1負担者番号.Enabled = True
                Me.txt公費1受給者番号.Enabled = True
                Me.txt公費日数の割合1.Enabled = True
                Me.txt公費1給付率.Enabled = True

                Me.txt公費2負担者番号.Enabled = True
                Me.txt公費2受給者番号.Enabled = True
                Me.txt公費日数の割合2.Enabled = True
                Me.txt公費2給付率.Enabled = True

                Me.txt公費3負担者番号.Enabled = True
                Me.txt公費3受給者番号.Enabled = True
                Me.txt公費日数の割合3.Enabled = True
                Me.txt公費3給付率.Enabled = True
            End If

        End If

        ' Entering the second tab reloads entitlement dates and the status flags of the stored
        ' recipient.
        If Me.TabControl1.SelectedIndex = 1 Then
            Dim cbs As OleDbDataAdapter
            Dim dts As DataTable
            ' The recipient number is joined in after Val, so an empty box queries number 0 and
            ' finds no row, leaving all fields below untouched.
            cbs = New OleDbDataAdapter("SELECT 共通項目.* FROM 共通項目 WHERE 共通項目.整理番号=" & Val(Me.txt整理番号.Text), con)
            dts = New DataTable
            cbs.Fill(dts)
            If dts.Rows.Count > 0 Then
                ' ToString turns a null column into an empty string, so missing dates blank the
                ' boxes.
                Me.txt受給開始日.Text = dts(0)("受給開始日").ToString
                Me.txt受給中止日.Text = dts(0)("受給中止日").ToString
                ' Each true flag checks its option; false flags leave options alone, so an option
                ' checked earlier stays checked unless another option in the same group replaces
                ' it.
                If dts(0)("非該当") = True Then Me.opt非該当.Checked = True
                If dts(0)("介護保険施設") = True Then Me.opt介護施設1.Checked = True
                If dts(0)("医療機関入院") = True Then Me.opt医療機関入院1.Checked = True
                If dts(0)("死亡") = True Then Me.opt死亡1.Checked = True
                If dts(0)("その他") = True Then Me.optその他1.Checked = True
                If dts(0)("介護老人福祉施設入所") = True Then Me.opt介護福祉施設入所1.Checked = True
                If dts(0)("介護老人保健施設入所") = True Then Me.opt介護保険施設入所1.Checked = True
                If dts(0)("介護療養型医療施設入院") = True Then Me.opt介護療養型医療施設入院1.Checked = True
                ' These checks read visibility set by the layout switch earlier in this same call,
                ' so moving that switch below this block would change which stay fields are
                ' loaded.
                If Me.pnl入所期間.Visible = True Then
                    Me.txt入所日.Text = dts(0)("入所年月日").ToString
                    Me.txt退所日.Text = dts(0)("退所年月日").ToString
                    Me.txt外泊日数.Text = dts(0)("外泊日数").ToString
                    Me.txt主傷病.Text = dts(0)("主傷病").ToString
                End If
                If Me.pnl入所前の状況.Visible = True Then
                    ' Codes "1" to "8" each select one before-admission radio button; any other
                    ' stored text, including an empty string, leaves the buttons as they were.
                    If dts(0)("入所前の状況").ToString = "1" Then Me.rdo居宅.Checked = True
                    If dts(0)("入所前の状況").ToString = "2" Then Me.rdo医療機関.Checked = True
                    If dts(0)("入所前の状況").ToString = "3" Then Me.rdo介護老人福祉施設.Checked = True
                    If dts(0)("入所前の状況").ToString = "4" Then Me.rdo介護老人保健施設.Checked = True
                    If dts(0)("入所前の状況").ToString = "5" Then Me.rdo介護療養型医療施設.Checked = True
                    If dts(0)("入所前の状況").ToString = "6" Then Me.rdo認知症対応型共同生活介護.Checked = True
                    If dts(0)("入所前の状況").ToString = "7" Then Me.rdo特定施設入居者生活介護.Checked = True
                    If dts(0)("入所前の状況").ToString = "8" Then Me.rdoその他.Checked = True
                End If
                If Me.pnl退所後の状況.Visible = True Then
                    ' Same "1" to "8" mapping for the after-discharge buttons; the code order
                    ' differs from the before-admission list, so the two must not be swapped.
                    If dts(0)("退所後の状況").ToString = "1" Then Me.opt居宅.Checked = True
                    If dts(0)("退所後の状況").ToString = "2" Then Me.opt介護施設2.Checked = True
                    If dts(0)("退所後の状況").ToString = "3" Then Me.opt医療機関入院2.Checked = True
                    If dts(0)("退所後の状況").ToString = "4" Then Me.opt死亡2.Checked = True
                    If dts(0)("退所後の状況").ToString = "5" Then Me.optその他2.Checked = True
                    If dts(0)("退所後の状況").ToString = "6" Then Me.opt介護福祉施設入所2.Checked = True
                    If dts(0)("退所後の状況").ToString = "7" Then Me.opt介護保険施設入所2.Checked = True
                    If dts(0)("退所後の状況").ToString = "8" Then Me.opt介護療養型医療施設入院2.Checked = True
                End If
            End If

            ' A stored 0 discharge date is shown as an empty box.
            If Me.txt退所日.Text = "0" Then
                Me.txt退所日.Text = ""
            End If
            ' Reduction fields stay hidden when 無 is checked or when neither option is checked;
            ' only a checked 有 leaves them as they are.
            If Me.opt社旗福祉法人等による軽減無.Checked = True Or (opt社旗福祉法人等による軽減有.Checked = False And opt社旗福祉法人等による軽減無.Checked = False) Then
                Me.lbl確認番号.Visible = False
                Me.lbl軽減率.Visible = False
                Me.txt確認番号.Visible = False
                Me.txt軽減率.Visible = False
            End If
        End If

        ' Entering the third tab saves the entitlement dates, fills the service-office fields, and
        ' then inserts or updates the recipient's 共通項目 row from the form.
        If Me.TabControl1.SelectedIndex = 2 Then
            If con.State = ConnectionState.Open Then con.Close()
            ' Explicit Open keeps con open for all adapters that follow in this call instead of
            ' reopening it per Fill.
            con.Open()

            Dim z0 As OleDbDataAdapter
            Dim dt0 As DataTable
            z0 = New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=?", con)
            z0.SelectCommand.Parameters.AddWithValue("?", Me.txt整理番号.Text)
            dt0 = New DataTable
            z0.Fill(dt0)

            ' Both dates must have text before the update runs; the inner test adds that the
            ' entitlement panel must be enabled.
            If Me.txt受給開始日.Text <> "" And Me.txt受給中止日.Text <> "" Then
                Using dbAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd As OleDbCommand = dbAccess.CreateCommand
                    dbAccess.Open()

                    If Me.pnl受給期間.Enabled = True And Me.txt受給開始日.Text <> "" And Me.txt受給中止日.Text <> "" Then
                        ' Parameters bind by position, so the start date must be added before the
                        ' stop date to match the order of the two placeholders.
                        cmd.CommandText = "UPDATE 共通項目 SET 受給開始日 =?, 受給中止日 =? WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("?", Me.txt受給開始日.Text)
                        cmd.Parameters.AddWithValue("?", Me.txt受給中止日.Text)
                        cmd.ExecuteNonQuery()
                    End If
                End Using

            End If

            '自動読込
            Dim ij As OleDbDataAdapter
            Dim dj As DataTable
            ' Only the first office registration row is read; its seven discount-rate columns
            ' decide the discount option.
            ij = New OleDbDataAdapter("SELECT * FROM 事業者登録 ", con)
            dj = New DataTable
            ij.Fill(dj)

            If dj.Rows.Count > 0 Then
                ' If any of the seven discount rates is empty or null the 無 option is checked;
                ' only when all seven have values is 有 checked.
                If dj(0)("訪問介護割引率").ToString = "" Or dj(0)("訪問入浴割引率").ToString = "" Or dj(0)("通所介護割引率").ToString = "" Or dj(0)("短期入所生活割引率").ToString = "" Or dj(0)("痴呆対応型割引率").ToString = "" Or dj(0)("特定施設割引率").ToString = "" Or dj(0)("介護老人福祉施設割引率").ToString = "" Then
                    Me.opt割引率設定無.Checked = True
                Else
                    Me.opt割引率設定有.Checked = True

                End If

            End If

            Dim daJigyo As OleDbDataAdapter
            Dim dtJigyo As DataTable
            Dim daService As OleDbDataAdapter
            Dim dtService As DataTable
            daJigyo = New OleDbDataAdapter("SELECT * FROM 事業者登録", con)
            dtJigyo = New DataTable
            daJigyo.Fill(dtJigyo)

            ' Looks up the service office already saved for this recipient, matching the number
            ' box text as a bound parameter.
            daService = New OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号=?", con)
            daService.SelectCommand.Parameters.AddWithValue("?", Me.txt整理番号.Text)
            dtService = New DataTable
            daService.Fill(dtService)
            If dtJigyo.Rows.Count > 0 Then
                ' A saved service row with a provider number wins; otherwise the defaults come
                ' from the first office registration row. Nothing is filled when the office
                ' registration table is empty.
                If dtService.Rows.Count > 0 AndAlso dtService.Rows(0)("居宅サービス業者番号").ToString <> "" Then
                    Me.居宅サービス業者番号.Text = dtService.Rows(0)("居宅サービス業者番号").ToString
                    Me.居宅サービス業者事業所名.Text = dtService(0)("居宅サービス業者事業所名").ToString
                    Me.郵便番号.Text = dtService(0)("郵便番号").ToString
                    Me.居宅サービス業者事業所所在地.Text = dtService(0)("居宅サービス業者事業所所在地").ToString
                    Me.居宅サービス業者事業所連絡先.Text = dtService(0)("居宅サービス業者事業所連絡先").ToString
                    Me.txt級地区分.Text = dtService(0)("級地区分").ToString
                    Me.cboサービス識別.Text = dtService(0)("サービス識別").ToString
                    Me.担当介護支援専門員番号.Text = dtService(0)("担当介護支援専門員番号").ToString

                    ' The service month in the saved row also drives which care record the index 0
                    ' tab loads.
                    Me.cbo実施年月.Text = dtService(0)("実施年月").ToString

                    If Not IsDBNull(dtService(0)("居住環境").ToString) Then
                        Me.cbo居住環境.Text = dtService(0)("居住環境").ToString
                    Else
                        Me.cbo居住環境.Text = ""
                    End If
                Else
                    ' Default path: the form gets the registered office's number, name, postal
                    ' code, address and contact, and the 級地区分 box keeps its current text.
                    Me.居宅サービス業者番号.Text = dtJigyo.Rows(0)("居宅サービス事業所番号").ToString
                    Me.居宅サービス業者事業所名.Text = dtJigyo(0)("居宅サービス事業者").ToString
                    Me.郵便番号.Text = dtJigyo(0)("郵便番号").ToString

                    Me.居宅サービス業者事業所所在地.Text = dtJigyo(0)("所在地").ToString
                    Me.居宅サービス業者事業所連絡先.Text = dtJigyo(0)("連絡先").ToString
                    Me.txt級地区分.Text = Me.txt級地区分.Text
                    Me.cboサービス識別.Text = dtJigyo(0)("サービス識別").ToString
                End If
            End If

            '利用者の情報を反映
            Dim daKyotsu As OleDbDataAdapter
            Dim dt As DataTable
            ' This lookup decides between inserting a new recipient row and updating the existing
            ' one.
            daKyotsu = New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=?", con)
            daKyotsu.SelectCommand.Parameters.AddWithValue("?", Me.txt整理番号.Text)
            dt = New DataTable
            daKyotsu.Fill(dt)

            If dt.Rows.Count = 0 Then
                Using dbAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

                    ' Builds the new row on the typed dataset table, so columns not assigned below
                    ' keep the row's defaults.
                    Dim row As 介護給付費請求業務_H27FYTrialDataSet.共通項目Row = Me.介護給付費請求業務_H27FYTrialDataSet.共通項目.New共通項目Row
                    Try
                        row.整理番号 = Val(Me.txt整理番号.Text)
                        ' A missing name stops the whole handler after the message, so nothing is
                        ' saved and the later care-plan check and cursor reset are not run for
                        ' this switch.
                        If Len(Me.氏名.Text) > 0 Then
                            row.氏名 = Me.氏名.Text
                        Else
                            MsgBox("氏名が入力されていません。", , "入力漏れ")
                            Me.氏名.Select()
                            Exit Sub
                        End If
                        row.よみ = IIf(Me.よみ.Text = "", "", Me.よみ.Text)
                        row.郵便番号 = 利用者郵便番号.Text
                        row.住所 = Me.利用者住所.Text
                        row.連絡先TEL = Me.利用者連絡先TEL.Text
                        row.連絡先FAX = Me.利用者連絡先FAX.Text
                        row.介護の種類 = IIf(Me.cbo介護の種類.Text = "", "", Me.cbo介護の種類.Text)
                        If Len(Me.txt生年月日.Text) > 0 Then
                            row.生年月日 = Me.txt生年月日.Text
                        End If

                        ' Any text other than "男", including an empty box, is stored as "女".
                        row.性別 = IIf(Me.cbo性別.Text = "男", "男", "女")
                        row.介護区分 = IIf(Me.cbo介護区分.Text = "", "", Me.cbo介護区分.Text)
                        row.認定 = IIf(Me.cbo認定1.Text = "", "", Me.cbo認定1.Text)

                        row.変更後介護区分 = IIf(Me.cbo変更後介護区分.Text = "", "", Me.cbo変更後介護区分.Text)
                        ' When the entitlement panel is enabled, a "0" date is stored as an empty
                        ' string; with the panel disabled "0" is stored as typed.
                        row.受給開始日 = IIf(Me.pnl受給期間.Enabled = True And Me.txt受給開始日.Text = "0", "", Me.txt受給開始日.Text)
                        row.受給中止日 = IIf(Me.pnl受給期間.Enabled = True And Me.txt受給中止日.Text = "0", "", Me.txt受給中止日.Text)
                        row.変更後認定 = IIf(Me.cbo認定2.Text = "", "", Me.cbo認定2.Text)
                        row.介護区分変更日 = IIf(Me.txt介護区分変更日.Text = "", "", Me.txt介護区分変更日.Text)
                        row.認定有効期間開始 = IIf(Me.txt認定有効期間開始.Text = "", "", Me.txt認定有効期間開始.Text)
                        row.認定有効期間終了 = IIf(Me.txt認定有効期間終了.Text = "", "", Me.txt認定有効期間終了.Text)

                        ' Empty funding boxes leave the column unassigned; filled ones are stored
                        ' through Val, so "0123" becomes 123.
                        If Me.txt公費1負担者番号.Text <> "" Then
                            row.公費負担者番号1 = Val(Me.txt公費1負担者番号.Text)
                        End If
                        If Me.txt公費2負担者番号.Text <> "" Then
                            row.公費負担者番号2 = Val(Me.txt公費2負担者番号.Text)
                        End If
                        If Me.txt公費3負担者番号.Text <> "" Then
                            row.公費負担者番号3 = Val(Me.txt公費3負担者番号.Text)
                        End If

                        If Me.txt公費1受給者番号.Text <> "" Then
                            row.公費受給者番号1 = Val(Me.txt公費1受給者番号.Text)
                        End If
                        If Me.txt公費2受給者番号.Text <> "" Then
                            row.公費受給者番号2 = Val(Me.txt公費2受給者番号.Text)
                        End If
                        If Me.txt公費3受給者番号.Text <> "" Then
                            row.公費受給者番号3 = Val(Me.txt公費3受給者番号.Text)
                        End If

                        If Me.txt公費日数の割合1.Text <> "" Then
                            row.公費日数の割合1 = Val(Me.txt公費日数の割合1.Text)
                        End If
                        If Me.txt公費日数の割合2.Text <> "" Then
                            row.公費日数の割合2 = Val(Me.txt公費日数の割合2.Text)
                        End If
                        If Me.txt公費日数の割合3.Text <> "" Then
                            row.公費日数の割合3 = Val(Me.txt公費日数の割合3.Text)
                        End If


                        ' Each checked status option stores 1 and an unchecked one stores 0.
                        row.非該当 = IIf(Me.opt非該当.Checked = False, 0, 1)
                        row.医療機関入院 = IIf(Me.opt医療機関入院1.Checked = False, 0, 1)
                        row.介護保険施設 = IIf(Me.opt介護施設1.Checked = False, 0, 1)
                        row.死亡 = IIf(Me.opt死亡1.Checked = False, 0, 1)
                        row.その他 = IIf(Me.optその他1.Checked = False, 0, 1)

                        ' New recipients always start with both low-income flags and the display
                        ' flag off; the UPDATE path sets the same three to False.
                        row.低所得者対策有 = False
                        row.低所得者対策無 = False
                        row.表示 = False
                        row.入所年月日 = IIf(Me.pnl入所期間.Visible = True And Me.txt入所日.Text = "", "", Me.txt入所日.Text)
                        row.退所年月日 = IIf(Me.pnl入所期間.Visible = True And Me.txt退所日.Text = "", "", Me.txt退所日.Text)
                        ' Overnight days are stored only while the admission panel is visible and
                        ' the box has text; otherwise the column is left unassigned.
                        If Me.pnl入所期間.Visible = True And Me.txt外泊日数.Text <> "" Then
                            row.外泊日数 = Val(Me.txt外泊日数.Text)
                        End If
                        row.主傷病 = IIf(Me.pnl入所期間.Visible = True And Me.txt主傷病.Text = "", "", Me.txt主傷病.Text)
                        If Me.txt保険給付率.Text <> "" Then
                            row.保険給付率 = Val(Me.txt保険給付率.Text)
                        End If
                        ' The text is assigned directly, so the typed row converts it to the
                        ' column's type and a non-numeric entry raises and lands in the Catch
                        ' below.
                        If Len(Me.txt前月までの短期入所利用日数.Text) > 0 Then
                            row.前月までの短期入所利用日数 = Me.txt前月までの短期入所利用日数.Text
                        End If
                        介護給付費請求業務_H27FYTrialDataSet.共通項目.Add共通項目Row(row)
                        Me.共通項目TableAdapter.Update(介護給付費請求業務_H27FYTrialDataSet.共通項目)

                    Catch ex As Exception
                        ' Any failure while filling or inserting the row is shown with the
                        ' exception text; the handler then carries on with the remaining blocks.
                        MsgBox("登録が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using

            Else
                Using dbAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd As OleDbCommand = dbAccess.CreateCommand
                    dbAccess.Open()
                    ' Seventeen placeholders are filled by the seventeen AddWithValue calls below
                    ' in the same order; adding, removing or reordering a column needs the same
                    ' change in both places.
                    cmd.CommandText = "UPDATE 共通項目 SET 氏名 =?, " & "よみ =?, " & "介護の種類 =?, " & "性別 =?, " & "郵便番号=?, " & "住所=?, " & "連絡先TEL=?, " & "連絡先FAX=?, " & "介護区分 =?, " & "認定 =?, " & "変更後介護区分 =?, " & "受給開始日 =?, " & "受給中止日 =?, " & "変更後認定 =?, " & "介護区分変更日 =?, " & "認定有効期間開始 =?, " & "認定有効期間終了 =?, " & "低所得者対策有 =False , " & "低所得者対策無 =False , " & "表示= False  " & "WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                    cmd.Parameters.AddWithValue("?", IIf(Me.氏名.Text = "", "", Me.氏名.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.よみ.Text = "", "", Me.よみ.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.cbo介護の種類.Text = "", "", Me.cbo介護の種類.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.cbo性別.Text = "男", "男", "女"))
                    cmd.Parameters.AddWithValue("?", 利用者郵便番号.Text)
                    cmd.Parameters.AddWithValue("?", Me.利用者住所.Text)
                    cmd.Parameters.AddWithValue("?", 利用者連絡先TEL.Text)
                    cmd.Parameters.AddWithValue("?", Me.利用者連絡先FAX.Text)
                    cmd.Parameters.AddWithValue("?", Me.cbo介護区分.Text)
                    cmd.Parameters.AddWithValue("?", IIf(Me.cbo認定1.Text = "", "", Me.cbo認定1.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.cbo変更後介護区分.Text = "", "", Me.cbo変更後介護区分.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.pnl受給期間.Enabled = True And Me.txt受給開始日.Text = "0", "", Me.txt受給開始日.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.pnl受給期間.Enabled = True And Me.txt受給中止日.Text = "0", "", Me.txt受給中止日.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.cbo認定2.Text = "", "", Me.cbo認定2.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.txt介護区分変更日.Text = "", "", Me.txt介護区分変更日.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.txt認定有効期間開始.Text = "", "", Me.txt認定有効期間開始.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.txt認定有効期間終了.Text = "", "", Me.txt認定有効期間終了.Text))
                    cmd.ExecuteNonQuery()
                    ' Parameters are cleared before the command is reused, otherwise the old
                    ' values would bind to the next statement's placeholders.
                    cmd.Parameters.Clear()

                    ' Birth date and prior short-stay days are updated only when their boxes have
                    ' text, so clearing a box never erases the stored value.
                    If Len(Me.txt生年月日.Text) > 0 Then
                        cmd.CommandText = "UPDATE 共通項目 SET 生年月日 =? WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("?", Me.txt生年月日.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    End If

                    If Len(Me.txt前月までの短期入所利用日数.Text) > 0 Then
                        cmd.CommandText = "UPDATE 共通項目 SET 前月までの短期入所利用日数 =? WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("?", Me.txt前月までの短期入所利用日数.Text)
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()
                    End If

                    ' Funding numbers go through Val and are written as quoted literals, so "0123"
                    ' is stored as '123'. Slots 1 and 2 skip empty and "0" text, so the stored
                    ' value is kept.
                    If Me.txt公費1負担者番号.Text <> "" And Me.txt公費1負担者番号.Text <> "0" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費負担者番号1 ='" & Val(Me.txt公費1負担者番号.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                    If Me.txt公費2負担者番号.Text <> "" And Me.txt公費2負担者番号.Text <> "0" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費負担者番号2 ='" & Val(Me.txt公費2負担者番号.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                    ' For the third payer number only an empty box is skipped, so "0" is written
                    ' as '0'.
                    If Me.txt公費3負担者番号.Text <> "" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費負担者番号3 ='" & Val(Me.txt公費3負担者番号.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                    If Me.txt公費1受給者番号.Text <> "" And Me.txt公費1受給者番号.Text <> "0" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費受給者番号1 ='" & Val(Me.txt公費1受給者番号.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                    If Me.txt公費2受給者番号.Text <> "" And Me.txt公費2受給者番号.Text <> "0" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費受給者番号2 ='" & Val(Me.txt公費2受給者番号.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                    If Me.txt公費3受給者番号.Text <> "" And Me.txt公費3受給者番号.Text <> "0" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費受給者番号3 ='" & Val(Me.txt公費3受給者番号.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    If Me.txt公費日数の割合1.Text <> "" And Me.txt公費日数の割合1.Text <> "0" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費日数の割合1 ='" & Val(Me.txt公費日数の割合1.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                    If Me.txt公費日数の割合2.Text <> "" And Me.txt公費日数の割合2.Text <> "0" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費日数の割合2 ='" & Val(Me.txt公費日数の割合2.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                    If Me.txt公費日数の割合3.Text <> "" And Me.txt公費日数の割合3.Text <> "0" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 公費日数の割合3 ='" & Val(Me.txt公費日数の割合3.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                    ' Preventive benefit stores 1 and care benefit stores 2; with neither button
                    ' checked the column is not updated.
                    If Me.rdb介護給付.Checked = True Or Me.rdb予防給付.Checked = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 給付 ='" & IIf(Me.rdb予防給付.Checked = True, 1, 2) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If
                    ' The benefit rate is stored through Val, so "90" and "90%" both store 90.
                    If Me.txt保険給付率.Text <> "" Then
                        cmd.CommandText = "UPDATE 共通項目 SET 保険給付率 ='" & Val(Me.txt保険給付率.Text) & "' WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.ExecuteNonQuery()
                    End If

                End Using
            End If
        End If

        ' Entering the fourth tab saves the service-office row for this recipient, then loads the
        ' care level and service limit amounts.
        If Me.TabControl1.SelectedIndex = 3 Then
            Dim daService As OleDbDataAdapter
            Dim dtc As DataTable

            ' Recipient number joined in after Val, so an empty box looks up number 0.
            daService = New OleDbDataAdapter("SELECT * FROM サービス提供事業者 WHERE 整理番号=" & Val(Me.txt整理番号.Text), con)
            dtc = New DataTable
            daService.Fill(dtc)

            ' With no saved row a new one is inserted through the typed dataset; the Using
            ' connection is only opened and disposed, and the insert runs on the table adapter's
            ' connection.
            If dtc.Rows.Count = 0 Then
                Using dbAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim row As 介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者Row = Me.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者.Newサービス提供事業者Row

                        Try
                            ' The number box text is assigned directly, so the typed row converts
                            ' it and an empty or non-numeric box raises into the Catch below.
                            row.整理番号 = Me.txt整理番号.Text
                            If Len(Me.居宅サービス業者番号.Text) > 0 Then
                                row.居宅サービス業者番号 = Me.居宅サービス業者番号.Text
                            End If
                            If Len(Me.居宅サービス業者事業所名.Text) > 0 Then
                                row.居宅サービス業者事業所名 = Me.居宅サービス業者事業所名.Text
                            End If
                            row.郵便番号 = Me.郵便番号.Text
                            If Len(Me.居宅サービス業者事業所所在地.Text) > 0 Then
                                row.居宅サービス業者事業所所在地 = Me.居宅サービス業者事業所所在地.Text
                            End If
                            If Len(Me.居宅サービス業者事業所連絡先.Text) > 0 Then
                                row.居宅サービス業者事業所連絡先 = Me.居宅サービス業者事業所連絡先.Text
                            End If

                            row.級地区分 = Me.txt級地区分.Text
                            row.サービス識別 = Me.cboサービス識別.Text

                            row.担当介護支援専門員番号 = Me.担当介護支援専門員番号.Text
                            row.実施年月 = Me.cbo実施年月.Text

                            row.居住環境 = cbo居住環境.Text

                            row.介護の種類 = Me.cbo介護の種類.Text

                            ' Added to the dataset table first so that Update sends it as an
                            ' insert.
                            Me.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者.Addサービス提供事業者Row(row)
                            Me.サービス提供事業者TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.サービス提供事業者)
                        Catch ex As Exception
                            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                        End Try
                End Using
            Else
                Using dbAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Try
                        Dim cmd As OleDbCommand = dbAccess.CreateCommand
                        dbAccess.Open()
                            ' Eight placeholders bound in order, with the recipient number last
                            ' for the WHERE; it is bound as the box text rather than through Val
                            ' as in other statements.
                            cmd.CommandText = "UPDATE サービス提供事業者 SET 郵便番号 =?, 級地区分 =?, サービス識別 =?, 担当介護支援専門員番号 =?, 居住環境 =?, 実施年月 =?, 介護の種類 =? WHERE 整理番号 =?"
                            cmd.Parameters.AddWithValue("?", Me.郵便番号.Text)
                            cmd.Parameters.AddWithValue("?", Me.txt級地区分.Text)
                            cmd.Parameters.AddWithValue("?", Me.cboサービス識別.Text)
                            cmd.Parameters.AddWithValue("?", Me.担当介護支援専門員番号.Text)
                            cmd.Parameters.AddWithValue("?", Me.cbo居住環境.Text)
                            cmd.Parameters.AddWithValue("?", Me.cbo実施年月.Text)
                            cmd.Parameters.AddWithValue("?", Me.cbo介護の種類.Text)
                            cmd.Parameters.AddWithValue("?", txt整理番号.Text)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()

                            ' Office number, name, address and contact are updated one by one and
                            ' only when their boxes have text, so an empty box keeps the stored
                            ' value.
                            If Len(Me.居宅サービス業者番号.Text) > 0 Then
                                cmd.CommandText = "UPDATE サービス提供事業者 SET 居宅サービス業者番号 =? WHERE 整理番号 =?"
                                cmd.Parameters.AddWithValue("?", Me.居宅サービス業者番号.Text)
                                cmd.Parameters.AddWithValue("?", txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If

                            If Len(Me.居宅サービス業者事業所名.Text) > 0 Then
                                cmd.CommandText = "UPDATE サービス提供事業者 SET 居宅サービス業者事業所名 =? WHERE 整理番号 =?"
                                cmd.Parameters.AddWithValue("?", Me.居宅サービス業者事業所名.Text)
                                cmd.Parameters.AddWithValue("?", txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If

                            If Len(Me.居宅サービス業者事業所所在地.Text) > 0 Then
                                cmd.CommandText = "UPDATE サービス提供事業者 SET 居宅サービス業者事業所所在地 =? WHERE 整理番号 =?"
                                cmd.Parameters.AddWithValue("?", Me.居宅サービス業者事業所所在地.Text)
                                cmd.Parameters.AddWithValue("?", txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If

                            If Len(Me.居宅サービス業者事業所連絡先.Text) > 0 Then
                                cmd.CommandText = "UPDATE サービス提供事業者 SET 居宅サービス業者事業所連絡先 =? WHERE 整理番号 =?"
                                cmd.Parameters.AddWithValue("?", Me.居宅サービス業者事業所連絡先.Text)
                                cmd.Parameters.AddWithValue("?", txt整理番号.Text)
                                cmd.ExecuteNonQuery()
                                cmd.Parameters.Clear()
                            End If

                    Catch ex As Exception
                        MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
                    End Try
                End Using

                ' ComboBox1 mirrors the care level chosen on the earlier tab; this only happens
                ' when the service row already existed.
                Me.ComboBox1.Text = Me.cbo介護区分.Text

                Dim daGendo As OleDbDataAdapter
                Dim dtx As DataTable
                ' Only the first row of the limit table is examined; its service type chooses
                ' which of the twelve limit boxes receives a value.
                daGendo = New OleDbDataAdapter("SELECT * FROM 種類支給限度基準額", con)
                dtx = New DataTable
                daGendo.Fill(dtx)
                If dtx.Rows.Count > 0 Then
                    'サービス種類
                    '訪問介護　/要支援1
                    If dtx(0)("サービス種類").ToString = "訪問介護" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額1.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問介護" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額1.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問介護" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額1.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "訪問介護" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額1.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問介護" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額1.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問介護" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額1.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問介護" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額1.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問介護" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額1.Text = dtx(0)("要介護5").ToString
                    End If


                    If dtx(0)("サービス種類").ToString = "訪問入浴介護" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額2.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問入浴介護" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額2.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問入浴介護" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額2.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "訪問入浴介護" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額2.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問入浴介護" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額2.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問入浴介護" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額2.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問入浴介護" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額2.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問入浴介護" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額2.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "訪問看護" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額3.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問看護" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額3.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問看護" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額3.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "訪問看護" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額3.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問看護" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額3.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問看護" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額3.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問看護" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額3.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問看護" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額3.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "訪問リハ" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額4.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問リハ" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額4.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問リハ" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額4.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "訪問リハ" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額4.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問リハ" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額4.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問リハ" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額4.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問リハ" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額4.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "訪問リハ" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額4.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "通所介護" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額5.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所介護" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額5.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所介護" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額5.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "通所介護" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額5.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所介護" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額5.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所介護" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額5.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所介護" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額5.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所介護" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額5.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "通所リハ" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額6.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所リハ" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額6.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所リハ" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額6.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "通所リハ" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額6.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所リハ" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額6.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所リハ" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額6.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所リハ" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額6.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "通所リハ" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額6.Text = dtx(0)("要介護5").ToString
                    End If


                    If dtx(0)("サービス種類").ToString = "福祉用具貸与" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額7.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "福祉用具貸与" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額7.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "福祉用具貸与" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額7.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "福祉用具貸与" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額7.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "福祉用具貸与" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額7.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "福祉用具貸与" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額7.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "福祉用具貸与" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額7.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "福祉用具貸与" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額7.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "短期入所生活介護" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額8.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所生活介護" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額8.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所生活介護" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額8.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "短期入所生活介護" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額8.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所生活介護" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額8.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所生活介護" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額8.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所生活介護" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額8.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所生活介護" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額8.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(老健)" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額9.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(老健)" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額9.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(老健)" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額9.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(老健)" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額9.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(老健)" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額9.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(老健)" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額9.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(老健)" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額9.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(老健)" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額9.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(療養)" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額10.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(療養)" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額10.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(療養)" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額10.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(療養)" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額10.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(療養)" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額10.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(療養)" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額10.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(療養)" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額10.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "短期入所療養介護(療養)" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額10.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "夜間対応型訪問介護" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額11.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "夜間対応型訪問介護" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額11.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "夜間対応型訪問介護" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額11.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "夜間対応型訪問介護" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額11.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "夜間対応型訪問介護" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額11.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "夜間対応型訪問介護" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額11.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "夜間対応型訪問介護" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額11.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "夜間対応型訪問介護" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額11.Text = dtx(0)("要介護5").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "認知症対応型通所介護" And Not IsDBNull(dtx(0)("要支援1").ToString) Then
                        Me.種類支給限度額12.Text = dtx(0)("要支援1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "認知症対応型通所介護" And Not IsDBNull(dtx(0)("要支援2").ToString) Then
                        Me.種類支給限度額12.Text = dtx(0)("要支援2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "認知症対応型通所介護" And Not IsDBNull(dtx(0)("経過的要介護").ToString) Then
                        Me.種類支給限度額12.Text = dtx(0)("経過的要介護").ToString
                    End If

                    If dtx(0)("サービス種類").ToString = "認知症対応型通所介護" And Not IsDBNull(dtx(0)("要介護1").ToString) Then
                        Me.種類支給限度額12.Text = dtx(0)("要介護1").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "認知症対応型通所介護" And Not IsDBNull(dtx(0)("要介護2").ToString) Then
                        Me.種類支給限度額12.Text = dtx(0)("要介護2").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "認知症対応型通所介護" And Not IsDBNull(dtx(0)("要介護3").ToString) Then
                        Me.種類支給限度額12.Text = dtx(0)("要介護3").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "認知症対応型通所介護" And Not IsDBNull(dtx(0)("要介護4").ToString) Then
                        Me.種類支給限度額12.Text = dtx(0)("要介護4").ToString
                    End If
                    If dtx(0)("サービス種類").ToString = "認知症対応型通所介護" And Not IsDBNull(dtx(0)("要介護5").ToString) Then
                        Me.種類支給限度額12.Text = dtx(0)("要介護5").ToString
                    End If
                End If
            End If

            ' Runs on every entry to this tab, whether the service row was inserted or updated
            ' above.
            Using dbAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Dim cmd As OleDbCommand = dbAccess.CreateCommand
                dbAccess.Open()

                ' Start date must be non-empty and not "0" with the entitlement panel enabled; the
                ' stop date is then written too, with "0" stored as an empty string.
                If Me.pnl受給期間.Enabled = True And Me.txt受給開始日.Text <> "" And Me.txt受給開始日.Text <> "0" Then
                    cmd.CommandText = "UPDATE 共通項目 SET 受給開始日 =?, " & "受給中止日 =? " & "WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                    cmd.Parameters.AddWithValue("?", IIf(Me.txt受給開始日.Text = "0", "", Me.txt受給開始日.Text))
                    cmd.Parameters.AddWithValue("?", IIf(Me.txt受給中止日.Text = "0", "", Me.txt受給中止日.Text))
                    cmd.ExecuteNonQuery()
                End If
            End Using
        End If

        ' Entering the fifth tab saves the insurer fields of an existing recipient and then loads
        ' the care-plan office fields from the stored row.
        If Me.TabControl1.SelectedIndex = 4 Then
            Dim z0 As OleDbDataAdapter
            Dim dt0 As DataTable
            ' With no stored recipient for this number, nothing is saved and the office fields
            ' keep their current text.
            z0 = New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=" & Val(Me.txt整理番号.Text), con)
            dt0 = New DataTable
            z0.Fill(dt0)

            If dt0.Rows.Count > 0 Then
                Using dbAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                    Dim cmd As OleDbCommand = dbAccess.CreateCommand
                    dbAccess.Open()

                    ' Insurer number, insured number and care level are saved only while Panel21
                    ' is enabled; the three parameters follow the three placeholders in order.
                    If Me.Panel21.Enabled = True Then
                        cmd.CommandText = "UPDATE 共通項目 SET 保険者番号 =?, " & "被保険者番号=?, " & "介護区分=? " & "WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                        cmd.Parameters.AddWithValue("?", IIf(Me.保険者番号.Text = "", "", Me.保険者番号.Text))
                        cmd.Parameters.AddWithValue("?", IIf(Me.txt被保険者番号.Text = "", "", Me.txt被保険者番号.Text))
                        cmd.Parameters.AddWithValue("?", IIf(Me.cbo介護区分.Text = "", "", Me.cbo介護区分.Text))
                        cmd.ExecuteNonQuery()
                        cmd.Parameters.Clear()

                        ' The insurer name is updated only when it has text, so clearing the box
                        ' keeps the stored name.
                        If Len(Me.保険者名.Text) > 0 Then
                            cmd.CommandText = "UPDATE 共通項目 SET 保険者名 =? WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                            cmd.Parameters.AddWithValue("?", Me.保険者名.Text)
                            cmd.ExecuteNonQuery()
                            cmd.Parameters.Clear()
                        End If
                    End If
                End Using
                ' These fields come from the row read before the update, which is still current
                ' for them because the update above does not touch these columns.
                Me.居宅サービス計画作成依頼届出月日.Text = dt0(0)("居宅サービス計画作成依頼届出月日").ToString
                Me.cbo介護支援事業所番号.Text = dt0(0)("介護支援事業所番号").ToString
                Me.介護支援事業所.Text = dt0(0)("介護支援事業所").ToString
                Me.介護支援事業所郵便番号.Text = dt0(0)("介護支援事業所郵便番号").ToString
                Me.介護支援事業所所在地.Text = dt0(0)("介護支援事業所所在地").ToString
                Me.介護支援事業所連絡先.Text = dt0(0)("介護支援事業所連絡先").ToString
                Me.担当者名.Text = dt0(0)("担当者名").ToString
                Me.メールアドレス.Text = dt0(0)("メールアドレス").ToString
            End If
        End If

        ' This check runs after the tab blocks on every switch. So for these residential and
        ' facility care types it blanks the care-plan fields that the tab 4 block has just loaded.
        ' The list leaves out the short-stay types, so those keep the panel enabled even though
        ' the earlier visibility check treats them as stays.
        If Me.cbo介護の種類.Text = "特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用以外)" Or Me.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用)" Or Me.cbo介護の種類.Text = "特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用以外)" Or Me.cbo介護の種類.Text = "認知症対応型共同生活介護(短期利用)" Or Me.cbo介護の種類.Text = "地域密着型特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "介護予防特定施設入居者生活介護" Or Me.cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用以外)" Or Me.cbo介護の種類.Text = "介護予防認知症対応型共同生活介護(短期利用)" Or Me.cbo介護の種類.Text = "介護老人福祉施設" Or Me.cbo介護の種類.Text = "介護老人保健施設" Or Me.cbo介護の種類.Text = "介護老人療養施設" Then
            Me.pnl居宅サービス計画.Enabled = False
            Me.居宅サービス計画作成依頼届出月日.Text = ""
            Me.cbo介護支援事業所番号.Text = ""
            Me.介護支援事業所.Text = ""
            Me.介護支援事業所郵便番号.Text = ""
            Me.介護支援事業所所在地.Text = ""
            Me.介護支援事業所連絡先.Text = ""
            Me.担当者名.Text = ""
            Me.メールアドレス.Text = ""
        Else
            ' Care types outside the list keep the care-plan panel enabled and reload the stored
            ' plan choice on every tab switch, not only when the plan tab is entered.
            Me.pnl居宅サービス計画.Enabled = True
            Dim z0 As OleDbDataAdapter
            Dim dt0 As DataTable
            z0 = New OleDbDataAdapter("SELECT * FROM 共通項目 WHERE 整理番号=" & Val(Me.txt整理番号.Text), con)
            dt0 = New DataTable
            z0.Fill(dt0)
            If dt0.Rows.Count > 0 Then

                ' A recipient with no stored plan gets cleared options on entering the plan tab, so
                ' a choice made there is kept when the user moves on to another tab before saving.
                If Me.TabControl1.SelectedIndex = 4 And IsDBNull(dt0.Rows(0)("居宅サービス計画")) Then
                    Me.opt居宅介護支援事業所作成.Checked = False
                    Me.opt自己作成.Checked = False
                    Me.opt介護予防支援事業所作成.Checked = False
                    Me.pnl居宅サービス計画.Enabled = True
                    Me.居宅サービス計画作成依頼届出月日.Text = ""
                    Me.cbo介護支援事業所番号.Text = ""
                    Me.介護支援事業所.Text = ""
                    Me.介護支援事業所郵便番号.Text = ""
                    Me.介護支援事業所所在地.Text = ""
                    Me.介護支援事業所連絡先.Text = ""
                    Me.担当者名.Text = ""
                    Me.メールアドレス.Text = ""
                End If
                ' Stored "1", "2" and "3" check the office-made, self-made and preventive-office
                ' options; any other text leaves the options as they are.
                If dt0.Rows(0)("居宅サービス計画").ToString <> "" Then
                    If dt0.Rows(0)("居宅サービス計画") = "1" Then
                        Me.pnl居宅サービス計画.Enabled = True
                        Me.opt居宅介護支援事業所作成.Checked = True
                    End If
                    If dt0.Rows(0)("居宅サービス計画") = "2" Then
                        Me.pnl居宅サービス計画.Enabled = True
                        Me.opt自己作成.Checked = True
                    End If
                    If dt0.Rows(0)("居宅サービス計画") = "3" Then
                        Me.pnl居宅サービス計画.Enabled = True
                        Me.opt介護予防支援事業所作成.Checked = True
                    End If
                End If
            End If

            '介護支援事業所番号
            Dim cb0 As OleDbDataAdapter
            Dim dtb0 As DataTable
            ' GROUP BY on the single column gives each provider number once, whatever number of
            ' recipients share it.
            cb0 = New OleDbDataAdapter("SELECT サービス提供事業者.居宅サービス業者番号 FROM サービス提供事業者 GROUP BY サービス提供事業者.居宅サービス業者番号", con)
            dtb0 = New DataTable
            cb0.Fill(dtb0)
            ' The list is cleared and rebuilt on every switch, so numbers saved on the service tab
            ' appear the next time this runs.
            Me.cbo介護支援事業所番号.Items.Clear()
            If dtb0.Rows.Count > 0 Then
                For i As Integer = 0 To dtb0.Rows.Count - 1
                    Me.cbo介護支援事業所番号.Items.Add(dtb0(i)("居宅サービス業者番号").ToString)
                Next
            End If
            Using dbAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
                Dim cmd As OleDbCommand = dbAccess.CreateCommand
                dbAccess.Open()

                ' Needs only a start date and an enabled entitlement panel; a "0" start is written
                ' as an empty string.
                If Me.pnl受給期間.Enabled = True And Me.txt受給開始日.Text <> "" Then
                    cmd.CommandText = "UPDATE 共通項目 SET 受給開始日 =?, " & "受給中止日 =? " & "WHERE 整理番号=" & Val(Me.txt整理番号.Text)
                    cmd.Parameters.AddWithValue("?", IIf(Me.txt受給開始日.Text = "0", "", Me.txt受給開始日.Text))
                    ' Unlike the other stop-date writes, a "0" stop date is written here as typed;
                    ' only an empty box maps to an empty string.
                    cmd.Parameters.AddWithValue("?", IIf(Me.txt受給中止日.Text = "", "", Me.txt受給中止日.Text))
                    cmd.ExecuteNonQuery()
                End If
            End Using
        End If


        ' Resets the cursor after all tab work; it is not reached when the handler stops early on
        ' a missing name.
        Me.Cursor = Cursors.Default
    End Sub

End Class
