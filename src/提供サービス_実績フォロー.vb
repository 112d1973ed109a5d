' Turns toggle clicks into code-table listings, and tab and button actions into redisplays and
' deletes, all on shared controls of the form. Each listing handler builds its own OleDbConnection
' to the code database and lets OleDbDataAdapter.Fill open and close it. It binds the resulting
' DataTable to DataGridView1, resizes the first column, then calls tglColor before colouring the
' clicked toggle. Which table is read depends on state held elsewhere on the form: the checked
' benefit radio button and, for month-split tables, the text in cbo実施年月. Deletion uses a separate
' billing database and ends by switching tabs to redisplay the month.
Imports System.Data.OleDb

' Handlers of 提供サービス_実績フォロー that the other parts of the class leave out: the tab change,
' add/help/delete buttons, two of the benefit groups, the service toggles without a handler, and the
' day-by-day plan and actual buttons of the 実績フォロー tab.
Partial Public Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tab 0 shows the month's service lines again (cmd入力 and cmd削除 move to another tab and back
    ''' for this). Tab 1 takes the current service code, rebuilds the weekday row for the month and
    ''' shows the plan and actual counts saved for the code.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The two checks are separate Ifs, and an index of 2 or more runs neither branch, which
        ' cmd削除 relies on when it passes through tab 2.
        If TabControl1.SelectedIndex = 0 Then
            Call 提供サービス表示.提供表示()
        End If
        If TabControl1.SelectedIndex = 1 Then
            ' When the text differs, copying the code raises cboサービスコード_TextChanged, so 計画実績表示
            ' runs once here, before the weekday row is rebuilt, and again two lines down; if the
            ' box already holds this code only the later call runs.
            Me.cboサービスコード.Text = Me.txtサービスコード.Text
            ' The weekday row is rebuilt before the counts are shown, while the TextChanged call
            ' above ran earlier, against whatever row the previous visit left.
            Call 日付曜日表示.表示()
            Call 実績フォロー2.計画実績表示()
        End If
    End Sub

    ''' <summary>
    ''' Another service code on the 実績フォロー tab shows that code's counts.
    ''' </summary>
    Private Sub cboサービスコード_TextChanged(sender As Object, e As EventArgs) Handles cboサービスコード.TextChanged
        ' TextChanged fires on every edit, including each typed character and the copy made when
        ' tab 1 opens, so counts are redrawn for partial codes as the user types.
        Call 実績フォロー2.計画実績表示()
    End Sub

    ''' <summary>
    ''' PerformClick raises the navigator item's own Click, so this button adds a row exactly as the
    ''' navigator's add button does, with any handler attached to that item.
    ''' </summary>
    Private Sub cmdAddNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAddNew.Click
        Me.BindingNavigatorAddNewItem.PerformClick()
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        ' Every failure to open help, whatever its cause, ends in the same not-found message, and
        ' the exception text is dropped.
        Try
            ' Load sets the help file on HelpProvider1.
            Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
        Catch ex As Exception
            ' The message is shown without an owner or caption, unlike the MsgBox calls in
            ' cmd削除_Click.
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the recipient's 介護記録サブ line of the month for the code in txtサービスコード and its
    ''' 介護記録マスタ row (the line's plan and actual counts), then shows the month's lines again as
    ''' cmd入力 does.
    ''' </summary>
    Private Sub cmd削除_Click(sender As System.Object, e As System.EventArgs) Handles cmd削除.Click
        ' Any answer but Yes leaves before either database is touched; the prompt shows the same
        ' txtサービスコード text that the DELETEs match on.
        If MsgBox("「サービスコード」" & txtサービスコード.Text & "のレコードを削除します。よろしいですか？", MsgBoxStyle.YesNo, "削除") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ' Deletes go to the billing database, a different file from the code database that the
        ' listing handlers read.
        Dim CN As OleDb.OleDbConnection = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        Try
            ' One command serves both DELETEs, so its three parameters are added once and reused
            ' by the second statement.
            Dim SQL As OleDb.OleDbCommand = CN.CreateCommand()
            ' Open is inside the Try, so a missing or locked database file is reported through the
            ' Catch message instead of escaping the handler.
            CN.Open()
            ' OleDb parameters are positional: each ? takes the next value in the order added, and
            ' the @ names are not used for matching, so reordering the AddWithValue calls would
            ' swap values between columns.
            SQL.CommandText = "DELETE FROM 介護記録サブ WHERE 整理番号 = ? AND サービスコード = ? AND 実施年月 = ?"
            ' Val reads leading digits and stops at the first other character: "12a" gives 12, and
            ' an empty box gives 0, so a blank number matches rows whose 整理番号 is 0.
            SQL.Parameters.AddWithValue("@整理番号", Val(txt整理番号.Text))
            ' The code is passed as typed, so a code with trailing spaces matches no row.
            SQL.Parameters.AddWithValue("@サービスコード", txtサービスコード.Text)
            ' The month goes in as the combo's text, for example "H27.08", and matches only rows
            ' stored with that same string.
            SQL.Parameters.AddWithValue("@実施年月", cbo実施年月.Text)
            ' The affected-row count is not read, so deleting nothing is treated as success and
            ' the refresh still runs.
            SQL.ExecuteNonQuery()
            ' Changing CommandText keeps the Parameters collection, so this second DELETE runs
            ' with the same number, code and month as the first.
            SQL.CommandText = "DELETE FROM 介護記録マスタ WHERE 整理番号 = ? AND サービスコード = ? AND 実施年月 = ?"
            SQL.ExecuteNonQuery()
        Catch ex As Exception
            ' ex.Message is shown below a blank line so the provider's own text, such as a missing
            ' table name, reaches the user.
            MsgBox("削除が失敗しました" & vbCrLf & vbCrLf & ex.Message)
            ' Exit Sub still runs the Finally block, so the connection is disposed, but the tab
            ' refresh below is skipped after any failure.
            Exit Sub
        Finally
            ' Dispose also closes the connection, on the success path and the failure path alike.
            CN.Dispose()
        End Try

        ' Setting SelectedIndex to the value it already has raises no SelectedIndexChanged, so
        ' passing through tab 2, which matches neither branch of the tab handler, makes the switch
        ' to 0 fire and redisplay the month's lines.
        TabControl1.SelectedIndex = 2
        TabControl1.SelectedIndex = 0
        ' The month combo's handler is called directly with this button's sender and e, so it
        ' reruns even though the selected month has not changed.
        cbo実施年月_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Shows only the care-benefit panel, as rdb予防給付_Click does for its own.
    ''' </summary>
    Private Sub rdb介護給付_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb介護給付.Click
        ' Click can fire without a change of state, so the Checked test guards; when it holds,
        ' exactly one of the four panels is left visible.
        If rdb介護給付.Checked = True Then
            pnl介護給付.Visible = True
            pnl介護予防.Visible = False
            pnl地域密着型.Visible = False
            pnl日常生活支援総合事業.Visible = False
            ' BringToFront moves TextBox11 to the top of its parent's z-order, so it is drawn over
            ' overlapping siblings after the panels change.
            TextBox11.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Shows only the community-based panel.
    ''' </summary>
    Private Sub rdb地域密着型_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb地域密着型.Click
        ' This is the same switch as rdb介護給付_Click, with pnl地域密着型 as the one panel left visible;
        ' the toggles checking rdb地域密着型 load only while this button is checked.
        If rdb地域密着型.Checked = True Then
            pnl介護給付.Visible = False
            pnl介護予防.Visible = False
            pnl地域密着型.Visible = True
            pnl日常生活支援総合事業.Visible = False
            TextBox11.BringToFront()
        End If
    End Sub

    ' The service toggles below follow tgl介護予防短期入所生活介護_Click: with their benefit group chosen they
    ' list that service's code table, H27.04-H27.07 from table (1) and H27.08 on from table (2) where the
    ' table is split by month.

    Private Sub tgl訪問介護_Click(sender As Object, e As EventArgs) Handles tgl訪問介護.Click
        ' The connection is never opened here: Fill finds it closed, opens it for the query and
        ' closes it again afterwards.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' With another benefit group chosen, nothing is loaded and the grid keeps its last table,
        ' but the colour steps below still run.
        If rdb介護給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 訪問介護.* FROM 訪問介護 ORDER BY 訪問介護.サービスコード", cn)
            Dim dt As New DataTable
            ' A missing file or table makes Fill throw OleDbException, which is not caught here,
            ' so the grid and the toggle colours stay as they were.
            da.Fill(dt)
            ' Binding a new DataTable regenerates the grid's columns, which is why the size mode
            ' of the first column is set again after every bind.
            Me.DataGridView1.DataSource = dt
            ' ColumnHeader fits column 0 to its header text only, ignoring the width of the cell
            ' values.
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        ' tglColor runs first, so the LightCyan written next is the last colour this handler sets
        ' on the clicked toggle.
        Call tglColor()
        ' A toggle clicked off keeps whatever colour tglColor left on it.
        If tgl訪問介護.Checked = True Then
            Me.tgl訪問介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl訪問入浴介護_Click(sender As Object, e As EventArgs) Handles tgl訪問入浴介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' Rows arrive sorted by サービスコード, as in every listing here; the grid shows every column
            ' of the table because of SELECT *.
            Dim da As New OleDbDataAdapter("SELECT 訪問入浴介護.* FROM 訪問入浴介護 ORDER BY 訪問入浴介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl訪問入浴介護.Checked = True Then
            Me.tgl訪問入浴介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl訪問看護_Click(sender As Object, e As EventArgs) Handles tgl訪問看護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' Same flow as tgl訪問介護_Click with the 訪問看護 table; the query is rebuilt and run on
            ' every click, with no caching of the table.
            Dim da As New OleDbDataAdapter("SELECT 訪問看護.* FROM 訪問看護 ORDER BY 訪問看護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl訪問看護.Checked = True Then
            Me.tgl訪問看護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl訪問リハ_Click(sender As Object, e As EventArgs) Handles tgl訪問リハ.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' The table name differs from the toggle's name, so a search by name finds this query
            ' only under 訪問リハビリテーション.
            Dim da As New OleDbDataAdapter("SELECT 訪問リハビリテーション.* FROM 訪問リハビリテーション ORDER BY 訪問リハビリテーション.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl訪問リハ.Checked = True Then
            Me.tgl訪問リハ.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl通所介護_Click(sender As Object, e As EventArgs) Handles tgl通所介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' The same benefit-group test as the other care-benefit toggles; a click with rdb予防給付
            ' chosen changes only colours.
            Dim da As New OleDbDataAdapter("SELECT 通所介護.* FROM 通所介護 ORDER BY 通所介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl通所介護.Checked = True Then
            Me.tgl通所介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl通所リハ_Click(sender As Object, e As EventArgs) Handles tgl通所リハ.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 通所リハビリテーション.* FROM 通所リハビリテーション ORDER BY 通所リハビリテーション.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl通所リハ.Checked = True Then
            Me.tgl通所リハ.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl短期入所生活_Click(sender As Object, e As EventArgs) Handles tgl短期入所生活.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' cbo実施年月 is compared as text, one character at a time: "H27.05" falls in this range,
            ' while "H27.10" sorts after "H27.08" because '1' follows '0', and so does "H28.01".
            If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                Dim da As New OleDbDataAdapter("SELECT [短期入所生活介護(1)].* FROM [短期入所生活介護(1)] ORDER BY [短期入所生活介護(1)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
            ' The two ranges do not overlap, so at most one table is bound; text below "H27.04",
            ' an empty combo included, matches neither and the grid keeps its previous table.
            If cbo実施年月.Text >= "H27.08" Then
                Dim da As New OleDbDataAdapter("SELECT [短期入所生活介護(2)].* FROM [短期入所生活介護(2)] ORDER BY [短期入所生活介護(2)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
        End If
        Call tglColor()
        If tgl短期入所生活.Checked = True Then
            Me.tgl短期入所生活.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl短期入所療養老健_Click(sender As Object, e As EventArgs) Handles tgl短期入所療養老健.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' Table names with parentheses need square brackets in Jet SQL, both in FROM and in
            ' the qualified ORDER BY column.
            Dim da As New OleDbDataAdapter("SELECT [短期入所療養介護(老健)].* FROM [短期入所療養介護(老健)] ORDER BY [短期入所療養介護(老健)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl短期入所療養老健.Checked = True Then
            Me.tgl短期入所療養老健.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl短期入所療養医療_Click(sender As Object, e As EventArgs) Handles tgl短期入所療養医療.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' Same bracketed form as the 老健 table above; only the table name differs.
            Dim da As New OleDbDataAdapter("SELECT [短期入所療養介護(医療施設等)].* FROM [短期入所療養介護(医療施設等)] ORDER BY [短期入所療養介護(医療施設等)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl短期入所療養医療.Checked = True Then
            Me.tgl短期入所療養医療.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl居宅療養管理指導_Click(sender As Object, e As EventArgs) Handles tgl居宅療養管理指導.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' This handler reads one table for every month, unlike the month-split tables, so
            ' cbo実施年月 plays no part here.
            Dim da As New OleDbDataAdapter("SELECT 居宅療養管理指導.* FROM 居宅療養管理指導 ORDER BY 居宅療養管理指導.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl居宅療養管理指導.Checked = True Then
            Me.tgl居宅療養管理指導.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl特定入所者介護_Click(sender As Object, e As EventArgs) Handles tgl特定入所者介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            ' This table is read whole for any month; the month-split variant is handled by
            ' tgl特定入所者介護地域密着型_Click further down.
            Dim da As New OleDbDataAdapter("SELECT 特定入所者介護サービス.* FROM 特定入所者介護サービス ORDER BY 特定入所者介護サービス.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl特定入所者介護.Checked = True Then
            Me.tgl特定入所者介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防訪問介護_Click(sender As Object, e As EventArgs) Handles tgl介護予防訪問介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' The preventive toggles load only while rdb予防給付 is checked; otherwise the grid is left as
        ' it was.
        If rdb予防給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 介護予防訪問介護.* FROM 介護予防訪問介護 ORDER BY 介護予防訪問介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防訪問介護.Checked = True Then
            Me.tgl介護予防訪問介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防訪問入浴介護_Click(sender As Object, e As EventArgs) Handles tgl介護予防訪問入浴介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            ' The same preventive flow as tgl介護予防訪問介護_Click, with this service's own table.
            Dim da As New OleDbDataAdapter("SELECT 介護予防訪問入浴介護.* FROM 介護予防訪問入浴介護 ORDER BY 介護予防訪問入浴介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防訪問入浴介護.Checked = True Then
            Me.tgl介護予防訪問入浴介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防訪問看護_Click(sender As Object, e As EventArgs) Handles tgl介護予防訪問看護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 介護予防訪問看護.* FROM 介護予防訪問看護 ORDER BY 介護予防訪問看護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防訪問看護.Checked = True Then
            Me.tgl介護予防訪問看護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防訪問リハ_Click(sender As Object, e As EventArgs) Handles tgl介護予防訪問リハ.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            ' As with the care-benefit version, the table name is longer than the toggle's name.
            Dim da As New OleDbDataAdapter("SELECT 介護予防訪問リハビリテーション.* FROM 介護予防訪問リハビリテーション ORDER BY 介護予防訪問リハビリテーション.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防訪問リハ.Checked = True Then
            Me.tgl介護予防訪問リハ.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防通所介護_Click(sender As Object, e As EventArgs) Handles tgl介護予防通所介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 介護予防通所介護.* FROM 介護予防通所介護 ORDER BY 介護予防通所介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防通所介護.Checked = True Then
            Me.tgl介護予防通所介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防通所リハ_Click(sender As Object, e As EventArgs) Handles tgl介護予防通所リハ.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            ' A failing Fill here leaves the highlight untouched, because tglColor is reached only
            ' after the load succeeds or is skipped.
            Dim da As New OleDbDataAdapter("SELECT 介護予防通所リハビリテーション.* FROM 介護予防通所リハビリテーション ORDER BY 介護予防通所リハビリテーション.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防通所リハ.Checked = True Then
            Me.tgl介護予防通所リハ.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防療養管理指導_Click(sender As Object, e As EventArgs) Handles tgl介護予防療養管理指導.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            ' The table name carries 居宅 although the toggle's name does not.
            Dim da As New OleDbDataAdapter("SELECT 介護予防居宅療養管理指導.* FROM 介護予防居宅療養管理指導 ORDER BY 介護予防居宅療養管理指導.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防療養管理指導.Checked = True Then
            Me.tgl介護予防療養管理指導.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防短期入所療養老健_Click(sender As Object, e As EventArgs) Handles tgl介護予防短期入所療養老健.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            ' Bracketed because the table name contains parentheses.
            Dim da As New OleDbDataAdapter("SELECT [介護予防短期入所療養介護(老健)].* FROM [介護予防短期入所療養介護(老健)] ORDER BY [介護予防短期入所療養介護(老健)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防短期入所療養老健.Checked = True Then
            Me.tgl介護予防短期入所療養老健.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防短期入所療養医療施設_Click(sender As Object, e As EventArgs) Handles tgl介護予防短期入所療養医療施設.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [介護予防短期入所療養介護(医療施設等)].* FROM [介護予防短期入所療養介護(医療施設等)] ORDER BY [介護予防短期入所療養介護(医療施設等)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防短期入所療養医療施設.Checked = True Then
            Me.tgl介護予防短期入所療養医療施設.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防支援_Click(sender As Object, e As EventArgs) Handles tgl介護予防支援.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            ' Here too cbo実施年月 is not read: one table serves all months.
            Dim da As New OleDbDataAdapter("SELECT 介護予防支援.* FROM 介護予防支援 ORDER BY 介護予防支援.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防支援.Checked = True Then
            Me.tgl介護予防支援.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl特定入所者介護予防_Click(sender As Object, e As EventArgs) Handles tgl特定入所者介護予防.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            ' The same text comparison of the month as in tgl短期入所生活_Click: "H27.04" to "H27.07"
            ' reads table (1), and "H27.08" onward reads table (2).
            If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                Dim da As New OleDbDataAdapter("SELECT [特定入所者介護予防サービス(1)].* FROM [特定入所者介護予防サービス(1)] ORDER BY [特定入所者介護予防サービス(1)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
            ' Text below "H27.04" or left empty loads neither table, yet the toggle is still
            ' highlighted below.
            If cbo実施年月.Text >= "H27.08" Then
                Dim da As New OleDbDataAdapter("SELECT [特定入所者介護予防サービス(2)].* FROM [特定入所者介護予防サービス(2)] ORDER BY [特定入所者介護予防サービス(2)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
        End If
        Call tglColor()
        If tgl特定入所者介護予防.Checked = True Then
            Me.tgl特定入所者介護予防.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl定期巡回随時対応訪問介護訪問看護_Click(sender As Object, e As EventArgs) Handles tgl定期巡回随時対応訪問介護訪問看護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' The community-based toggles load only while rdb地域密着型 is checked.
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [定期巡回・随時対応型訪問介護].* FROM [定期巡回・随時対応型訪問介護] ORDER BY [定期巡回・随時対応型訪問介護].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl定期巡回随時対応訪問介護訪問看護.Checked = True Then
            Me.tgl定期巡回随時対応訪問介護訪問看護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl地域密着型通所介護_Click(sender As Object, e As EventArgs) Handles tgl地域密着型通所介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            ' Unbracketed, since this table name has no parentheses or other special characters.
            Dim da As New OleDbDataAdapter("SELECT 地域密着型通所介護.* FROM 地域密着型通所介護 ORDER BY 地域密着型通所介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl地域密着型通所介護.Checked = True Then
            Me.tgl地域密着型通所介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl認知症対応型共同生活介護短期利用以外_Click(sender As Object, e As EventArgs) Handles tgl認知症対応型共同生活介護短期利用以外.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            ' The short-stay and non-short-stay variants are separate tables, each with its own
            ' toggle.
            Dim da As New OleDbDataAdapter("SELECT [認知症対応型共同生活介護(短期利用以外)].* FROM [認知症対応型共同生活介護(短期利用以外)] ORDER BY [認知症対応型共同生活介護(短期利用以外)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl認知症対応型共同生活介護短期利用以外.Checked = True Then
            Me.tgl認知症対応型共同生活介護短期利用以外.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl認知症対応型共同生活介護短期利用_Click(sender As Object, e As EventArgs) Handles tgl認知症対応型共同生活介護短期利用.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [認知症対応型共同生活介護(短期利用)].* FROM [認知症対応型共同生活介護(短期利用)] ORDER BY [認知症対応型共同生活介護(短期利用)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl認知症対応型共同生活介護短期利用.Checked = True Then
            Me.tgl認知症対応型共同生活介護短期利用.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl地域密着型特定施設入居者生活介護短期利用以外_Click(sender As Object, e As EventArgs) Handles tgl地域密着型特定施設入居者生活介護短期利用以外.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            ' The same community-based flow; the table name is bracketed for its parentheses.
            Dim da As New OleDbDataAdapter("SELECT [地域密着型特定施設入居者生活介護(短期利用以外)].* FROM [地域密着型特定施設入居者生活介護(短期利用以外)] ORDER BY [地域密着型特定施設入居者生活介護(短期利用以外)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl地域密着型特定施設入居者生活介護短期利用以外.Checked = True Then
            Me.tgl地域密着型特定施設入居者生活介護短期利用以外.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl地域密着型特定施設入居者生活介護短期利用_Click(sender As Object, e As EventArgs) Handles tgl地域密着型特定施設入居者生活介護短期利用.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [地域密着型特定施設入居者生活介護(短期利用)].* FROM [地域密着型特定施設入居者生活介護(短期利用)] ORDER BY [地域密着型特定施設入居者生活介護(短期利用)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl地域密着型特定施設入居者生活介護短期利用.Checked = True Then
            Me.tgl地域密着型特定施設入居者生活介護短期利用.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl地域密着型介護老人福祉施設入所者生活介護_Click(sender As Object, e As EventArgs) Handles tgl地域密着型介護老人福祉施設入所者生活介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            ' The month test matches the other split tables: text from "H27.04" to "H27.07" reads
            ' table (1).
            If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                Dim da As New OleDbDataAdapter("SELECT [地域密着型介護老人福祉施設(1)].* FROM [地域密着型介護老人福祉施設(1)] ORDER BY [地域密着型介護老人福祉施設(1)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
            ' Because "H27.10", "H27.11" and "H27.12" compare after "H27.08" as text, they also
            ' read table (2).
            If cbo実施年月.Text >= "H27.08" Then
                Dim da As New OleDbDataAdapter("SELECT [地域密着型介護老人福祉施設(2)].* FROM [地域密着型介護老人福祉施設(2)] ORDER BY [地域密着型介護老人福祉施設(2)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
        End If
        Call tglColor()
        If tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True Then
            Me.tgl地域密着型介護老人福祉施設入所者生活介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl複合型サービス短期利用以外_Click(sender As Object, e As EventArgs) Handles tgl複合型サービス短期利用以外.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            ' One of two 複合型サービス tables, chosen by toggle rather than by month.
            Dim da As New OleDbDataAdapter("SELECT [複合型サービス(短期利用以外)].* FROM [複合型サービス(短期利用以外)] ORDER BY [複合型サービス(短期利用以外)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl複合型サービス短期利用以外.Checked = True Then
            Me.tgl複合型サービス短期利用以外.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl複合型サービス短期利用_Click(sender As Object, e As EventArgs) Handles tgl複合型サービス短期利用.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [複合型サービス(短期利用)].* FROM [複合型サービス(短期利用)] ORDER BY [複合型サービス(短期利用)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl複合型サービス短期利用.Checked = True Then
            Me.tgl複合型サービス短期利用.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防認知症対応型共同生活介護短期利用以外_Click(sender As Object, e As EventArgs) Handles tgl介護予防認知症対応型共同生活介護短期利用以外.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            ' The condition checks rdb地域密着型, so this table loads only while that button is
            ' checked.
            Dim da As New OleDbDataAdapter("SELECT [介護予防認知症対応型共同生活介護(短期利用以外)].* FROM [介護予防認知症対応型共同生活介護(短期利用以外)] ORDER BY [介護予防認知症対応型共同生活介護(短期利用以外)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防認知症対応型共同生活介護短期利用以外.Checked = True Then
            Me.tgl介護予防認知症対応型共同生活介護短期利用以外.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl介護予防認知症対応型共同生活介護短期利用_Click(sender As Object, e As EventArgs) Handles tgl介護予防認知症対応型共同生活介護短期利用.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [介護予防認知症対応型共同生活介護(短期利用)].* FROM [介護予防認知症対応型共同生活介護(短期利用)] ORDER BY [介護予防認知症対応型共同生活介護(短期利用)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防認知症対応型共同生活介護短期利用.Checked = True Then
            Me.tgl介護予防認知症対応型共同生活介護短期利用.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl特定入所者介護地域密着型_Click(sender As Object, e As EventArgs) Handles tgl特定入所者介護地域密着型.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            ' The month is compared as text, as in the other split tables, between "H27.04" and
            ' "H27.07".
            If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                Dim da As New OleDbDataAdapter("SELECT [特定入所者介護(地域密着型)(1)].* FROM [特定入所者介護(地域密着型)(1)] ORDER BY [特定入所者介護(地域密着型)(1)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
            ' Table (2) covers "H27.08" and every later text; an earlier or empty month loads
            ' nothing.
            If cbo実施年月.Text >= "H27.08" Then
                Dim da As New OleDbDataAdapter("SELECT [特定入所者介護(地域密着型)(2)].* FROM [特定入所者介護(地域密着型)(2)] ORDER BY [特定入所者介護(地域密着型)(2)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
        End If
        Call tglColor()
        If tgl特定入所者介護地域密着型.Checked = True Then
            Me.tgl特定入所者介護地域密着型.BackColor = Color.LightCyan
        End If
    End Sub

    ' The total-support toggles follow tglその他配食定額_Click, each with the code prefix Activated checks.

    Private Sub tgl訪問型_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl訪問型.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' In Jet SQL through OLE DB, % matches any run of characters, so 'A1%' takes every code
        ' that starts with A1, the same prefix Activated tests for this toggle.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A1%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        ' An empty result leaves the grid on its last table and disables the toggle, and nothing
        ' in these handlers enables it again.
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            ' This covers a prefix whose rows were present when Activated checked, or a check that
            ' Activated never reached because an earlier Fill threw.
            tgl訪問型.Enabled = False
        End If
        ' tglColor and the highlight run whether or not rows were found, so a toggle just disabled
        ' can still turn LightCyan.
        Call tglColor()
        If tgl訪問型.Checked = True Then tgl訪問型.BackColor = Color.LightCyan
    End Sub

    Private Sub tgl訪問型独自_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl訪問型独自.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' The query runs on every click, with no benefit-group test, unlike the toggles above.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A2%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tgl訪問型独自.Enabled = False
        End If
        Call tglColor()
        If tgl訪問型独自.Checked = True Then tgl訪問型独自.BackColor = Color.LightCyan
    End Sub

    Private Sub tgl訪問型独自定率_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl訪問型独自定率.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' The same prefix lookup with 'A3%'; the total-support toggles differ only in prefix and
        ' control.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A3%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tgl訪問型独自定率.Enabled = False
        End If
        Call tglColor()
        If tgl訪問型独自定率.Checked = True Then tgl訪問型独自定率.BackColor = Color.LightCyan
    End Sub

    Private Sub tgl訪問型独自定額_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl訪問型独自定額.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' 'A4%' is the prefix Activated tests before disabling this toggle.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A4%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tgl訪問型独自定額.Enabled = False
        End If
        Call tglColor()
        If tgl訪問型独自定額.Checked = True Then tgl訪問型独自定額.BackColor = Color.LightCyan
    End Sub

    Private Sub tgl通所型_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl通所型.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' Same flow with 'A5%'; the toggle is disabled on an empty result.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A5%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tgl通所型.Enabled = False
        End If
        Call tglColor()
        If tgl通所型.Checked = True Then tgl通所型.BackColor = Color.LightCyan
    End Sub

    Private Sub tgl通所型独自_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl通所型独自.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' 'A6%' here matches the sixth check in Activated.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A6%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tgl通所型独自.Enabled = False
        End If
        Call tglColor()
        If tgl通所型独自.Checked = True Then tgl通所型独自.BackColor = Color.LightCyan
    End Sub

    Private Sub tgl通所型独自定率_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl通所型独自定率.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' Same flow with 'A7%'.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A7%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tgl通所型独自定率.Enabled = False
        End If
        Call tglColor()
        If tgl通所型独自定率.Checked = True Then tgl通所型独自定率.BackColor = Color.LightCyan
    End Sub

    Private Sub tgl通所型独自定額_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tgl通所型独自定額.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' Same flow with 'A8%'; an empty table disables this toggle as well.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A8%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tgl通所型独自定額.Enabled = False
        End If
        Call tglColor()
        If tgl通所型独自定額.Checked = True Then tgl通所型独自定額.BackColor = Color.LightCyan
    End Sub

    Private Sub tglその他配食定率_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tglその他配食定率.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' 'A9%' is the last digit prefix; the letter prefixes from AA onward follow the same
        ' pattern.
        Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A9%'", cn)
        Dim ds As New DataTable
        da.Fill(ds)
        If ds.Rows.Count > 0 Then
            DataGridView1.DataSource = ds
            DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        Else
            tglその他配食定率.Enabled = False
        End If
        Call tglColor()
        If tglその他配食定率.Checked = True Then tglその他配食定率.BackColor = Color.LightCyan
    End Sub

    ''' <summary>
    ''' 計画 writes NumericUpDown計画 into the plan slot of the day picked in DateTimePicker1 and saves the
    ''' month's plan; 削除 clears that slot and saves. 実績 and its 削除 do the same for the actual slot.
    ''' </summary>
    Private Sub tgl計画_Click(sender As Object, e As EventArgs) Handles tgl計画.Click
        ' Input runs before save, so the saved month includes the plan slot just written from
        ' NumericUpDown計画.
        Call 実績フォロー2.計画入力()
        Call 保存.実績フォロー計画保存()
    End Sub

    Private Sub tgl計画削除_Click(sender As Object, e As EventArgs) Handles tgl計画削除.Click
        ' The slot is cleared before saving, so the saved plan no longer holds that day's value.
        Call 実績フォロー2.計画削除()
        Call 保存.実績フォロー計画保存()
    End Sub

    Private Sub tgl実績_Click(sender As Object, e As EventArgs) Handles tgl実績.Click
        ' As with the plan button, the actual slot is filled first and then saved.
        Call 実績フォロー2.実績入力()
        Call 保存.実績フォロー実績保存()
    End Sub

    Private Sub tgl実績削除_Click(sender As Object, e As EventArgs) Handles tgl実績削除.Click
        ' Clearing comes first, then the actual save writes the month without that day's value.
        Call 実績フォロー2.実績削除()
        Call 保存.実績フォロー実績保存()
    End Sub

End Class
