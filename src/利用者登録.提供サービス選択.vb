' Loads the list of service codes for the care type chosen in cbo介護の種類 from a Jet database and
' shows it in the grid of 提供サービス_実績フォロー, also checking the matching toggle there. The single
' handler reads the combo text and matches it against literal care-type names. For each match it
' builds an OleDbDataAdapter over one table ordered by サービスコード, fills a new DataTable and binds it
' as the grid's DataSource. For several types the table also depends on cbo実施年月: periods from
' H27.04 to H27.07 read the table suffixed (1), and periods from H27.08 onward read the one
' suffixed (2). The only state shared with the rest of the program is the toggles and grid on
' 提供サービス_実績フォロー, which this code sets but never clears.
Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on Click of cbo介護の種類, not on a selection-change event, so the table is reloaded each
    ''' time the combo is clicked, even when its text has not changed. The connection string names a
    ''' fixed .mdb path and the Jet 4.0 provider.
    ''' </summary>
    Private Sub rdb介護給付_Click(sender As Object, e As EventArgs) Handles cbo介護の種類.Click
        '提供サービス選択時の「テーブル名」から、クエリーテーブル名を表示し、それを選択する処理

        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' The connection is created but never opened here, because Fill opens a closed connection
        ' for the duration of the call and closes it again. Each branch therefore needs no Open or
        ' Close. If the .mdb file is moved, every branch fails with an OleDbException from Fill.
        Dim 介護の種類 As String = cbo介護の種類.Text

        ' Matching is on the whole combo text and there is no Case Else. Text that matches no
        ' label, including an empty combo, leaves the grid and every toggle exactly as they were.
        Select Case 介護の種類
            ' Every branch follows the same pattern: check the toggle, then query and bind.
            ' Because the toggle is set before Fill, it stays checked even if Fill throws. Toggles
            ' checked by earlier clicks are never cleared here, so several can be on at once.
            Case "訪問介護"
                提供サービス_実績フォロー.tgl訪問介護.Checked = True

                ' SELECT table.* returns every column the table defines. ORDER BY サービスコード lists
                ' the rows by service code, so each load shows them in the same order.
                Dim da As New OleDb.OleDbDataAdapter("SELECT 訪問介護.* FROM 訪問介護 ORDER BY 訪問介護.サービスコード", cn)
                ' A fresh DataTable is made on each click, so the grid never mixes rows from two
                ' care types; the previous table is simply replaced as DataSource.
                Dim dt As New DataTable
                ' Fill runs synchronously on the UI thread, so the form stops responding until the
                ' whole table has been read.
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "訪問入浴介護"
                提供サービス_実績フォロー.tgl訪問入浴介護.Checked = True

                ' Same pattern as the 訪問介護 branch, with only the toggle and table name changed.
                Dim da As New OleDb.OleDbDataAdapter("SELECT 訪問入浴介護.* FROM 訪問入浴介護 ORDER BY 訪問入浴介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "訪問看護"
                提供サービス_実績フォロー.tgl訪問看護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 訪問看護.* FROM 訪問看護 ORDER BY 訪問看護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "訪問リハビリテーション"
                提供サービス_実績フォロー.tgl訪問リハ.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 訪問リハビリテーション.* FROM 訪問リハビリテーション ORDER BY 訪問リハビリテーション.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "通所介護"
                提供サービス_実績フォロー.tgl通所介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 通所介護.* FROM 通所介護 ORDER BY 通所介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "通所リハビリテーション"
                提供サービス_実績フォロー.tgl通所リハ.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 通所リハビリテーション.* FROM 通所リハビリテーション ORDER BY 通所リハビリテーション.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "福祉用具貸与"
                提供サービス_実績フォロー.tgl福祉用具貸与.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 福祉用具貸与.* FROM 福祉用具貸与 ORDER BY 福祉用具貸与.サービスコード", cn)
                Dim dt As New DataTable
                ' Only this branch adjusts the grid after binding. It sizes column 0 to its header
                ' text with ColumnHeader mode, which assumes the bound table has at least one
                ' column.
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
                '列幅を自動に設定

                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            Case "短期入所生活介護"

                ' The period is compared as text, not as a date, so ordering goes character by
                ' character. "H27.05" lies between "H27.04" and "H27.07" and loads table (1).
                ' "H27.10" is greater than "H27.08" because '1' follows '0' at the fifth
                ' character, so it loads table (2). A period before "H27.04", or an empty combo,
                ' matches neither block, which leaves the toggle and the grid unchanged.
                If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                    提供サービス_実績フォロー.tgl短期入所生活.Checked = True

                    ' Table names containing parentheses must be bracketed in Jet SQL, both after
                    ' FROM and in the qualified column references.
                    Dim da As New OleDb.OleDbDataAdapter("SELECT [短期入所生活介護(1)].* FROM [短期入所生活介護(1)] ORDER BY [短期入所生活介護(1)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
                ' This is a separate If rather than ElseIf. The block above requires text no
                ' greater than "H27.07", which rules out this test, so at most one of the two
                ' blocks runs.
                If cbo実施年月.Text >= "H27.08" Then
                    提供サービス_実績フォロー.tgl短期入所生活.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [短期入所生活介護(2)].* FROM [短期入所生活介護(2)] ORDER BY [短期入所生活介護(2)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If

            Case "短期入所療養介護(介護老人保健施設)"
                提供サービス_実績フォロー.tgl短期入所療養老健.Checked = True

                ' Here the case text and the table name differ. The case says 介護老人保健施設 while the
                ' table uses 老健, so both must be kept in step if either is renamed.
                Dim da As New OleDb.OleDbDataAdapter("SELECT [短期入所療養介護(老健)].* FROM [短期入所療養介護(老健)] ORDER BY [短期入所療養介護(老健)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "短期入所療養介護(医療施設等)"
                提供サービス_実績フォロー.tgl短期入所療養医療.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [短期入所療養介護(医療施設等)].* FROM [短期入所療養介護(医療施設等)] ORDER BY [短期入所療養介護(医療施設等)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "居宅介護支援"
                提供サービス_実績フォロー.tgl居宅介護支援.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 居宅介護支援.* FROM 居宅介護支援 ORDER BY 居宅介護支援.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "居宅療養管理指導"
                提供サービス_実績フォロー.tgl居宅療養管理指導.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 居宅療養管理指導.* FROM 居宅療養管理指導 ORDER BY 居宅療養管理指導.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            ' The case text has no 短期利用 suffix, but the toggle checked is the one whose name ends
            ' in 短期利用以外.
            Case "特定施設入居者生活介護"
                提供サービス_実績フォロー.tgl特定施設入居者生活介護短期利用以外.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 特定施設入居者生活介護.* FROM 特定施設入居者生活介護 ORDER BY 特定施設入居者生活介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "夜間対応型訪問介護"
                提供サービス_実績フォロー.tgl夜間対応型訪問介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 夜間対応型訪問介護.* FROM 夜間対応型訪問介護 ORDER BY 夜間対応型訪問介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "認知症対応型通所介護"
                提供サービス_実績フォロー.tgl認知症対応型通所介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 認知症対応型通所介護.* FROM 認知症対応型通所介護 ORDER BY 認知症対応型通所介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            ' The short-term and non-short-term variants have separate case labels, tables and
            ' toggles. The parenthesised suffix in the combo text alone decides which one loads.
            Case "小規模多機能型居宅介護(短期利用以外)"
                提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用以外.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [小規模多機能型居宅介護(短期利用以外)].* FROM [小規模多機能型居宅介護(短期利用以外)] ORDER BY [小規模多機能型居宅介護(短期利用以外)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "小規模多機能型居宅介護(短期利用)"
                提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [小規模多機能型居宅介護(短期利用)].* FROM [小規模多機能型居宅介護(短期利用)] ORDER BY [小規模多機能型居宅介護(短期利用)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "認知症対応型共同生活介護(短期利用以外)"
                提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用以外.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [認知症対応型共同生活介護(短期利用以外)].* FROM [認知症対応型共同生活介護(短期利用以外)] ORDER BY [認知症対応型共同生活介護(短期利用以外)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "認知症対応型共同生活介護(短期利用)"
                提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [認知症対応型共同生活介護(短期利用)].* FROM [認知症対応型共同生活介護(短期利用)] ORDER BY [認知症対応型共同生活介護(短期利用)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "地域密着型特定施設入居者生活介護(短期利用以外)"
                提供サービス_実績フォロー.tgl地域密着型特定施設入居者生活介護短期利用以外.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [地域密着型特定施設入居者生活介護(短期利用以外)].* FROM [地域密着型特定施設入居者生活介護(短期利用以外)] ORDER BY [地域密着型特定施設入居者生活介護(短期利用以外)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "地域密着型特定施設入居者生活介護(短期利用)"
                提供サービス_実績フォロー.tgl地域密着型特定施設入居者生活介護短期利用.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [地域密着型特定施設入居者生活介護(短期利用)].* FROM [地域密着型特定施設入居者生活介護(短期利用)] ORDER BY [地域密着型特定施設入居者生活介護(短期利用)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "地域密着型介護老人福祉施設入所者生活介護"
                ' This uses the same period split as 短期入所生活介護, choosing between 地域密着型介護老人福祉施設(1)
                ' and (2). The table names are shorter than the case text.
                If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                    提供サービス_実績フォロー.tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [地域密着型介護老人福祉施設(1)].* FROM [地域密着型介護老人福祉施設(1)] ORDER BY [地域密着型介護老人福祉施設(1)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
                ' This checks the same toggle as the block above. The toggle is therefore set for
                ' any period from "H27.04" onward and stays as it was for earlier ones.
                If cbo実施年月.Text >= "H27.08" Then
                    提供サービス_実績フォロー.tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [地域密着型介護老人福祉施設(2)].* FROM [地域密着型介護老人福祉施設(2)] ORDER BY [地域密着型介護老人福祉施設(2)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
            Case "介護老人福祉施設"
                ' Boundaries are inclusive. "H27.04" and "H27.07" both load table (1), and
                ' "H27.08" loads table (2).
                If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                    提供サービス_実績フォロー.tgl介護老人福祉施設.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [介護老人福祉施設(1)].* FROM [介護老人福祉施設(1)] ORDER BY [介護老人福祉施設(1)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
                If cbo実施年月.Text >= "H27.08" Then
                    提供サービス_実績フォロー.tgl介護老人福祉施設.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [介護老人福祉施設(2)].* FROM [介護老人福祉施設(2)] ORDER BY [介護老人福祉施設(2)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If

            Case "介護老人保健施設"
                提供サービス_実績フォロー.tgl介護老人保健施設.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護老人保健施設.* FROM 介護老人保健施設 ORDER BY 介護老人保健施設.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            ' Unlike the period-dependent branches, this one loads the same table for every value
            ' of cbo実施年月.
            Case "介護老人療養施設"
                提供サービス_実績フォロー.tgl介護老人療養施設.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護老人療養施設.* FROM 介護老人療養施設 ORDER BY 介護老人療養施設.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防訪問介護"
                提供サービス_実績フォロー.tgl介護予防訪問介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防訪問介護.* FROM 介護予防訪問介護 ORDER BY 介護予防訪問介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防訪問入浴介護"
                提供サービス_実績フォロー.tgl介護予防訪問入浴介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防訪問入浴介護.* FROM 介護予防訪問入浴介護 ORDER BY 介護予防訪問入浴介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防訪問看護"
                提供サービス_実績フォロー.tgl介護予防訪問看護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防訪問看護.* FROM 介護予防訪問看護 ORDER BY 介護予防訪問看護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防訪問リハビリテーション"
                提供サービス_実績フォロー.tgl訪問リハ.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防訪問リハビリテーション.* FROM 介護予防訪問リハビリテーション ORDER BY 介護予防訪問リハビリテーション.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防居宅療養管理指導"
                提供サービス_実績フォロー.tgl介護予防療養管理指導.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防居宅療養管理指導.* FROM 介護予防居宅療養管理指導 ORDER BY 介護予防居宅療養管理指導.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防通所介護"
                提供サービス_実績フォロー.tgl介護予防通所介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防通所介護.* FROM 介護予防通所介護 ORDER BY 介護予防通所介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            ' The case label repeats 介護予防 twice, and the queried table uses the same doubled name.
            ' The combo item must carry exactly this text for the branch to run.
            Case "介護予防介護予防通所リハビリテーション"
                提供サービス_実績フォロー.tgl介護予防通所リハ.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防介護予防通所リハビリテーション.* FROM 介護予防介護予防通所リハビリテーション ORDER BY 介護予防介護予防通所リハビリテーション.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防福祉用具貸与"
                提供サービス_実績フォロー.tgl介護予防福祉用具貸与.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防福祉用具貸与.* FROM 介護予防福祉用具貸与 ORDER BY 介護予防福祉用具貸与.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防短期入所生活介護"

                ' The split is the same as in the non-prevention short-stay branch, but it reads
                ' the 介護予防 tables (1) and (2) and checks the prevention toggle.
                If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                    提供サービス_実績フォロー.tgl介護予防短期入所生活介護.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [介護予防短期入所生活介護(1)].* FROM [介護予防短期入所生活介護(1)] ORDER BY [介護予防短期入所生活介護(1)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
                If cbo実施年月.Text >= "H27.08" Then
                    提供サービス_実績フォロー.tgl介護予防短期入所生活介護.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [介護予防短期入所生活介護(2)].* FROM [介護予防短期入所生活介護(2)] ORDER BY [介護予防短期入所生活介護(2)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If

            ' The case text says 介護老人保健施設, while the bracketed table name uses 老健.
            Case "介護予防短期入所療養介護(介護老人保健施設)"
                提供サービス_実績フォロー.tgl介護予防短期入所療養老健.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [介護予防短期入所療養介護(老健)].* FROM [介護予防短期入所療養介護(老健)] ORDER BY [介護予防短期入所療養介護(老健)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防短期入所療養介護(医療施設等)"
                提供サービス_実績フォロー.tgl介護予防短期入所療養医療施設.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [介護予防短期入所療養介護(医療施設等)].* FROM [介護予防短期入所療養介護(医療施設等)] ORDER BY [介護予防短期入所療養介護(医療施設等)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            ' This branch is not period-dependent and reads one table for every value of cbo実施年月.
            Case "介護予防支援"
                提供サービス_実績フォロー.tgl介護予防支援.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防支援.* FROM 介護予防支援 ORDER BY 介護予防支援.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防特定施設入居者生活介護"
                提供サービス_実績フォロー.tgl介護予防特定施設入居者生活介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防特定施設入居者生活介護.* FROM 介護予防特定施設入居者生活介護 ORDER BY 介護予防特定施設入居者生活介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防通所介護"
                提供サービス_実績フォロー.tgl介護予防通所介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 介護予防通所介護.* FROM 介護予防通所介護 ORDER BY 介護予防通所介護.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防認知症対応型共同生活介護(短期利用以外)"
                提供サービス_実績フォロー.tgl介護予防認知症対応型共同生活介護短期利用以外.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [介護予防認知症対応型共同生活介護(短期利用以外)].* FROM [介護予防認知症対応型共同生活介護(短期利用以外)] ORDER BY [介護予防認知症対応型共同生活介護(短期利用以外)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防認知症対応型共同生活介護(短期利用)"
                提供サービス_実績フォロー.tgl介護予防認知症対応型共同生活介護短期利用.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [介護予防認知症対応型共同生活介護(短期利用)].* FROM [介護予防認知症対応型共同生活介護(短期利用)] ORDER BY [介護予防認知症対応型共同生活介護(短期利用)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            ' Like the other short-term pairs, the 短期利用以外 and 短期利用 variants map to distinct tables
            ' and toggles.
            Case "介護予防小規模多機能型居宅介護(短期利用以外)"
                提供サービス_実績フォロー.tgl介護予防小規模多機能型居宅介護短期利用以外.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [介護予防小規模多機能型居宅介護(短期利用以外)].* FROM [介護予防小規模多機能型居宅介護(短期利用以外)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用以外)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "介護予防小規模多機能型居宅介護(短期利用)"
                提供サービス_実績フォロー.tgl介護予防小規模多機能型居宅介護短期利用.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT [介護予防小規模多機能型居宅介護(短期利用)].* FROM [介護予防小規模多機能型居宅介護(短期利用)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            ' The case text 特定入所者介護 maps to the table 特定入所者介護サービス. Renaming either side requires
            ' changing both the Case and the query.
            Case "特定入所者介護"
                提供サービス_実績フォロー.tgl特定入所者介護.Checked = True

                Dim da As New OleDb.OleDbDataAdapter("SELECT 特定入所者介護サービス.* FROM 特定入所者介護サービス ORDER BY 特定入所者介護サービス.サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                提供サービス_実績フォロー.DataGridView1.DataSource = dt
            Case "特定入所者介護予防"
                ' This is the period split again, between 特定入所者介護予防サービス(1) and (2). The 介護予防
                ' variant is period-dependent here while 特定入所者介護 above is not.
                If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                    提供サービス_実績フォロー.tgl特定入所者介護予防.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [特定入所者介護予防サービス(1)].* FROM [特定入所者介護予防サービス(1)] ORDER BY [特定入所者介護予防サービス(1)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
                If cbo実施年月.Text >= "H27.08" Then
                    提供サービス_実績フォロー.tgl特定入所者介護予防.Checked = True

                    Dim da As New OleDb.OleDbDataAdapter("SELECT [特定入所者介護予防サービス(2)].* FROM [特定入所者介護予防サービス(2)] ORDER BY [特定入所者介護予防サービス(2)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
            Case "特定入所者介護(地域密着型)"
                If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                    提供サービス_実績フォロー.tgl特定入所者介護地域密着型.Checked = True

                    ' The (地域密着型) part belongs to the table name, and the period suffix (1) or (2)
                    ' follows it inside the same brackets.
                    Dim da As New OleDb.OleDbDataAdapter("SELECT [特定入所者介護(地域密着型)(1)].* FROM [特定入所者介護(地域密着型)(1)] ORDER BY [特定入所者介護(地域密着型)(1)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
                If cbo実施年月.Text >= "H27.08" Then
                    提供サービス_実績フォロー.tgl特定入所者介護地域密着型.Checked = True

                    ' No branch catches exceptions. If Fill fails, for example because a table is
                    ' missing, the exception leaves the handler after the toggle has already been
                    ' checked and before DataSource is replaced, so the grid keeps its previous
                    ' rows.
                    Dim da As New OleDb.OleDbDataAdapter("SELECT [特定入所者介護(地域密着型)(2)].* FROM [特定入所者介護(地域密着型)(2)] ORDER BY [特定入所者介護(地域密着型)(2)].サービスコード", cn)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    提供サービス_実績フォロー.DataGridView1.DataSource = dt
                End If
        End Select
    End Sub

End Class
