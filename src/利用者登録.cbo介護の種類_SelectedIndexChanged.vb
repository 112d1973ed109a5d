' Loads the service code table that matches the chosen care type from a fixed Jet database into
' the grid on the 提供サービス_実績フォロー form, then shows or hides this form's meal-provision
' public-funding fields. Both steps run in one handler, in a fixed order. First, a Select Case on
' the combo text sets one toggle on the other form and fills a new DataTable that becomes that
' grid's DataSource. Then a second Select Case on the same text sets the Visible state of twelve
' funding controls. Six care types also read cbo実施年月 to choose between a (1) and a (2) table, so
' the month should be chosen before the care type. This handler is wired through Handles only to
' the care-type combo.
Imports System.Data.OleDb
Imports VALLATO.Module3

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectedIndexChanged fires on every change of the selection, including changes made from
    ''' code. The branch is chosen by the displayed Text, not the index. Each Case label below must
    ''' therefore equal the combo item text character for character. An item with no matching label
    ''' loads nothing into the grid but still reaches the field-hiding block at the end.
    ''' </summary>
    Private Sub cbo介護の種類_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo介護の種類.SelectedIndexChanged

        ' The Jet 4.0 OLE DB provider loads only in a 32-bit process. The database path is fixed,
        ' so the file must exist at exactly this location. The connection is never opened here.
        ' DataAdapter.Fill opens a closed connection for the query and closes it again afterwards,
        ' so each selection makes one round trip and leaves nothing open. A missing file or table
        ' makes Fill throw an OleDbException, and nothing in this handler catches it.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' Each service table has its own adapter and table variables. In a given call only the
        ' pair in the matching branch is assigned. The rest stay Nothing and go out of scope when
        ' the handler returns.
        Dim adp訪問介護 As OleDbDataAdapter, tbl訪問介護 As DataTable
        ' These adapters and tables are plain locals. The one table that gets bound stays
        ' reachable after return through the grid's DataSource, so the grid keeps its rows even
        ' though the local variable is gone.
        Dim adp訪問入浴介護 As OleDbDataAdapter, tbl訪問入浴介護 As DataTable
        Dim adp訪問看護 As OleDbDataAdapter, tbl訪問看護 As DataTable
        Dim adp訪問リハ As OleDbDataAdapter, tbl訪問リハ As DataTable
        Dim adp通所介護 As OleDbDataAdapter, tbl通所介護 As DataTable
        Dim adp通所リハ As OleDbDataAdapter, tbl通所リハ As DataTable
        Dim adp福祉用具貸与 As OleDbDataAdapter, tbl福祉用具貸与 As DataTable
        ' Services split by billing month get two pairs, suffixed 1 and 2, which match the (1) and
        ' (2) tables in the database. The month test decides which of the two pairs a call uses.
        Dim adp短期入所生活介護1 As OleDbDataAdapter, tbl短期入所生活介護1 As DataTable
        Dim adp短期入所生活介護2 As OleDbDataAdapter, tbl短期入所生活介護2 As DataTable
        Dim adp短期入所療養老健 As OleDbDataAdapter, tbl短期入所療養老健 As DataTable
        Dim adp短期入所療養医療 As OleDbDataAdapter, tbl短期入所療養医療 As DataTable
        Dim adp居宅介護支援 As OleDbDataAdapter, tbl居宅介護支援 As DataTable
        Dim adp居宅療養管理指導 As OleDbDataAdapter, tbl居宅療養管理指導 As DataTable
        Dim adp特定施設入居者生活介護 As OleDbDataAdapter, tbl特定施設入居者生活介護 As DataTable
        Dim adp介護老人福祉施設1 As OleDbDataAdapter, tbl介護老人福祉施設1 As DataTable
        Dim adp介護老人福祉施設2 As OleDbDataAdapter, tbl介護老人福祉施設2 As DataTable
        Dim adp介護老人保健施設 As OleDbDataAdapter, tbl介護老人保健施設 As DataTable
        Dim adp介護老人療養施設 As OleDbDataAdapter, tbl介護老人療養施設 As DataTable
        Dim adp特定入所者介護 As OleDbDataAdapter, tbl特定入所者介護 As DataTable
        Dim adp介護予防訪問介護 As OleDbDataAdapter, tbl介護予防訪問介護 As DataTable
        Dim adp介護予防訪問入浴介護 As OleDbDataAdapter, tbl介護予防訪問入浴介護 As DataTable
        Dim adp介護予防訪問看護 As OleDbDataAdapter, tbl介護予防訪問看護 As DataTable
        Dim adp介護予防訪問リハ As OleDbDataAdapter, tbl介護予防訪問リハ As DataTable
        Dim adp介護予防居宅療養管理指導 As OleDbDataAdapter, tbl介護予防居宅療養管理指導 As DataTable
        Dim adp介護予防通所介護 As OleDbDataAdapter, tbl介護予防通所介護 As DataTable
        Dim adp介護予防通所リハ As OleDbDataAdapter, tbl介護予防通所リハ As DataTable
        Dim adp介護予防福祉用具貸与 As OleDbDataAdapter, tbl介護予防福祉用具貸与 As DataTable
        Dim adp介護予防短期入所生活介護1 As OleDbDataAdapter, tbl介護予防短期入所生活介護1 As DataTable
        Dim adp介護予防短期入所生活介護2 As OleDbDataAdapter, tbl介護予防短期入所生活介護2 As DataTable
        Dim adp介護予防短期入所療養老健 As OleDbDataAdapter, tbl介護予防短期入所療養老健 As DataTable
        Dim adp介護予防短期入所療養医療 As OleDbDataAdapter, tbl介護予防短期入所療養医療 As DataTable
        Dim adp介護予防支援 As OleDbDataAdapter, tbl介護予防支援 As DataTable
        Dim adp介護予防特定施設 As OleDbDataAdapter, tbl介護予防特定施設 As DataTable
        Dim adp特定入所者介護予防1 As OleDbDataAdapter, tbl特定入所者介護予防1 As DataTable
        Dim adp特定入所者介護予防2 As OleDbDataAdapter, tbl特定入所者介護予防2 As DataTable
        ' The short variable name 定期巡回 stands for the full bracketed table name used in the query
        ' of the matching branch.
        Dim adp定期巡回 As OleDbDataAdapter, tbl定期巡回 As DataTable
        Dim adp夜間対応型訪問介護 As OleDbDataAdapter, tbl夜間対応型訪問介護 As DataTable
        Dim adp認知症対応型通所介護 As OleDbDataAdapter, tbl認知症対応型通所介護 As DataTable
        Dim adp小規模多機能短期利用以外 As OleDbDataAdapter, tbl小規模多機能短期利用以外 As DataTable
        Dim adp小規模多機能短期利用 As OleDbDataAdapter, tbl小規模多機能短期利用 As DataTable
        Dim adp認知症共同生活短期利用以外 As OleDbDataAdapter, tbl認知症共同生活短期利用以外 As DataTable
        Dim adp認知症共同生活短期利用 As OleDbDataAdapter, tbl認知症共同生活短期利用 As DataTable
        Dim adp地域密着型特定施設短期利用以外 As OleDbDataAdapter, tbl地域密着型特定施設短期利用以外 As DataTable
        Dim adp地域密着型特定施設短期利用 As OleDbDataAdapter, tbl地域密着型特定施設短期利用 As DataTable
        Dim adp地域密着型介護老人福祉施設1 As OleDbDataAdapter, tbl地域密着型介護老人福祉施設1 As DataTable
        Dim adp地域密着型介護老人福祉施設2 As OleDbDataAdapter, tbl地域密着型介護老人福祉施設2 As DataTable
        Dim adp複合型短期利用以外 As OleDbDataAdapter, tbl複合型短期利用以外 As DataTable
        Dim adp複合型短期利用 As OleDbDataAdapter, tbl複合型短期利用 As DataTable
        Dim adp地域密着型通所介護 As OleDbDataAdapter, tbl地域密着型通所介護 As DataTable
        Dim adp介護予防認知症対応型通所介護 As OleDbDataAdapter, tbl介護予防認知症対応型通所介護 As DataTable
        Dim adp介護予防小規模多機能短期利用以外 As OleDbDataAdapter, tbl介護予防小規模多機能短期利用以外 As DataTable
        Dim adp介護予防小規模多機能短期利用 As OleDbDataAdapter, tbl介護予防小規模多機能短期利用 As DataTable
        Dim adp介護予防認知症共同生活短期利用以外 As OleDbDataAdapter, tbl介護予防認知症共同生活短期利用以外 As DataTable
        Dim adp介護予防認知症共同生活短期利用 As OleDbDataAdapter, tbl介護予防認知症共同生活短期利用 As DataTable
        Dim adp特定入所者介護地域密着型1 As OleDbDataAdapter, tbl特定入所者介護地域密着型1 As DataTable
        Dim adp特定入所者介護地域密着型2 As OleDbDataAdapter, tbl特定入所者介護地域密着型2 As DataTable

        ' 提供サービス_実績フォロー is reached through the form's default instance. The toggles and grid
        ' changed here belong to that single instance, whether or not it is currently shown.
        Select Case cbo介護の種類.Text
            ' Case labels are tried from top to bottom and the first match wins. Every label in
            ' this block is distinct, so at most one branch runs per selection.
            Case "訪問介護"
                提供サービス_実績フォロー.tgl訪問介護.Checked = True
                ' The qualified star returns the table's own fields in their stored order, so the
                ' grid's Columns(0) is the table's first field. ORDER BY needs a サービスコード column in
                ' every table; if that column is absent, Fill throws.
                adp訪問介護 = New OleDbDataAdapter("SELECT 訪問介護.* FROM 訪問介護 ORDER BY 訪問介護.サービスコード", cn)
                ' Each selection gets a new DataTable because Fill appends rows to whatever table
                ' it receives. Reusing one table would pile the rows of successive selections
                ' together.
                tbl訪問介護 = New DataTable()
                ' Fill also creates the columns from the query's schema. An empty code table
                ' therefore binds as a grid with headers and no rows, and Columns(0) still exists.
                adp訪問介護.Fill(tbl訪問介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl訪問介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            ' Here the label, the toggle suffix, the variables and the table all use the same name
            ' 訪問入浴介護, so a rename has to touch each of them.
            Case "訪問入浴介護"
                提供サービス_実績フォロー.tgl訪問入浴介護.Checked = True
                adp訪問入浴介護 = New OleDbDataAdapter("SELECT 訪問入浴介護.* FROM 訪問入浴介護 ORDER BY 訪問入浴介護.サービスコード", cn)
                ' In every branch the grid is bound before column 0 is sized. With the grid's
                ' default AutoGenerateColumns, binding builds the columns from the table, so
                ' Columns(0) refers to this table's first field only after the DataSource
                ' assignment.
                tbl訪問入浴介護 = New DataTable()
                ' Fill runs synchronously on the UI thread, so this form and the other one stop
                ' responding until the query returns.
                adp訪問入浴介護.Fill(tbl訪問入浴介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl訪問入浴介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            ' 訪問看護 has a single table with no month split, so the billing month plays no part in
            ' what loads here.
            Case "訪問看護"
                提供サービス_実績フォロー.tgl訪問看護.Checked = True
                adp訪問看護 = New OleDbDataAdapter("SELECT 訪問看護.* FROM 訪問看護 ORDER BY 訪問看護.サービスコード", cn)
                tbl訪問看護 = New DataTable()
                adp訪問看護.Fill(tbl訪問看護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl訪問看護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            ' The toggle and the variables use the short form 訪問リハ, while the label and the table
            ' keep the full 訪問リハビリテーション. The SQL must keep the full name or Jet will not find the
            ' table.
            Case "訪問リハビリテーション"
                提供サービス_実績フォロー.tgl訪問リハ.Checked = True
                adp訪問リハ = New OleDbDataAdapter("SELECT 訪問リハビリテーション.* FROM 訪問リハビリテーション ORDER BY 訪問リハビリテーション.サービスコード", cn)
                tbl訪問リハ = New DataTable()
                adp訪問リハ.Fill(tbl訪問リハ)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl訪問リハ
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            ' Like the other single-table branches, this one sets its toggle before Fill. The
            ' toggle therefore changes even if the query then throws.
            Case "通所介護"
                提供サービス_実績フォロー.tgl通所介護.Checked = True
                adp通所介護 = New OleDbDataAdapter("SELECT 通所介護.* FROM 通所介護 ORDER BY 通所介護.サービスコード", cn)
                tbl通所介護 = New DataTable()
                adp通所介護.Fill(tbl通所介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl通所介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            ' 通所リハ is shortened only in the code names. The label and the table name are both
            ' written as 通所リハビリテーション.
            Case "通所リハビリテーション"
                提供サービス_実績フォロー.tgl通所リハ.Checked = True
                adp通所リハ = New OleDbDataAdapter("SELECT 通所リハビリテーション.* FROM 通所リハビリテーション ORDER BY 通所リハビリテーション.サービスコード", cn)
                tbl通所リハ = New DataTable()
                adp通所リハ.Fill(tbl通所リハ)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl通所リハ
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            ' None of these queries has a WHERE clause, so every row of the table reaches the grid
            ' no matter which billing month is chosen.
            Case "福祉用具貸与"
                提供サービス_実績フォロー.tgl福祉用具貸与.Checked = True
                adp福祉用具貸与 = New OleDbDataAdapter("SELECT 福祉用具貸与.* FROM 福祉用具貸与 ORDER BY 福祉用具貸与.サービスコード", cn)
                tbl福祉用具貸与 = New DataTable()
                adp福祉用具貸与.Fill(tbl福祉用具貸与)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl福祉用具貸与
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            Case "短期入所生活介護"
                ' The billing month is compared as text, not as a date. This only works while
                ' every value has the fixed "Hnn.mm" shape with a two-digit month. For example,
                ' "H27.10" sorts after "H27.08" because "1" is greater than "0". A month before
                ' "H27.04", or an empty or differently shaped entry, matches neither this range
                ' nor the next one. In that case the grid keeps whatever it showed before and the
                ' toggle is not set.
                If (cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07") Then
                    提供サービス_実績フォロー.tgl短期入所生活.Checked = True
                    ' Table names that contain parentheses are wrapped in square brackets so Jet
                    ' reads the whole name as one identifier. Names without such characters are
                    ' used bare.
                    adp短期入所生活介護1 = New OleDbDataAdapter("SELECT [短期入所生活介護(1)].* FROM [短期入所生活介護(1)] ORDER BY [短期入所生活介護(1)].サービスコード", cn)
                    ' Example: with cbo実施年月 at "H27.05", the first test passes, since "H27.05"
                    ' lies between "H27.04" and "H27.07". The second test fails, so the grid ends
                    ' up showing [短期入所生活介護(1)].
                    tbl短期入所生活介護1 = New DataTable()
                    adp短期入所生活介護1.Fill(tbl短期入所生活介護1)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl短期入所生活介護1
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If
                ' The two ranges do not overlap, so at most one of the two tables is loaded. The
                ' upper side is open: any later month, such as "H27.12" or "H28.01", uses the (2)
                ' table.
                If (cbo実施年月.Text >= "H27.08") Then
                    提供サービス_実績フォロー.tgl短期入所生活.Checked = True
                    ' Example: with "H27.07" this test fails, because "H27.07" and "H27.08" differ
                    ' only in the last digit and "7" is less than "8". The (1) table bound in the
                    ' block above therefore stays in the grid.
                    adp短期入所生活介護2 = New OleDbDataAdapter("SELECT [短期入所生活介護(2)].* FROM [短期入所生活介護(2)] ORDER BY [短期入所生活介護(2)].サービスコード", cn)
                    tbl短期入所生活介護2 = New DataTable()
                    adp短期入所生活介護2.Fill(tbl短期入所生活介護2)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl短期入所生活介護2
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If

            ' The label spells out 介護老人保健施設 while the table name uses 老健. The brackets are needed
            ' because of the parentheses.
            Case "短期入所療養介護(介護老人保健施設)"
                提供サービス_実績フォロー.tgl短期入所療養老健.Checked = True
                adp短期入所療養老健 = New OleDbDataAdapter("SELECT [短期入所療養介護(老健)].* FROM [短期入所療養介護(老健)] ORDER BY [短期入所療養介護(老健)].サービスコード", cn)
                ' The toggle, the variables and the table all use 老健. Only the Case label spells
                ' the facility out in full.
                tbl短期入所療養老健 = New DataTable()
                adp短期入所療養老健.Fill(tbl短期入所療養老健)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl短期入所療養老健
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The label and the table name match here. The brackets are needed because of the
            ' parentheses.
            Case "短期入所療養介護(医療施設等)"
                提供サービス_実績フォロー.tgl短期入所療養医療.Checked = True
                ' The adapter and table variables shorten the name to 医療, but the SQL keeps the
                ' full bracketed name.
                adp短期入所療養医療 = New OleDbDataAdapter("SELECT [短期入所療養介護(医療施設等)].* FROM [短期入所療養介護(医療施設等)] ORDER BY [短期入所療養介護(医療施設等)].サービスコード", cn)
                tbl短期入所療養医療 = New DataTable()
                adp短期入所療養医療.Fill(tbl短期入所療養医療)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl短期入所療養医療
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' 居宅介護支援 has one table with a plain name, so it needs no brackets and no month test.
            Case "居宅介護支援"
                提供サービス_実績フォロー.tgl居宅介護支援.Checked = True
                adp居宅介護支援 = New OleDbDataAdapter("SELECT 居宅介護支援.* FROM 居宅介護支援 ORDER BY 居宅介護支援.サービスコード", cn)
                tbl居宅介護支援 = New DataTable()
                adp居宅介護支援.Fill(tbl居宅介護支援)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl居宅介護支援
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This is a single unsplit table. Its label, variables and table name are identical.
            Case "居宅療養管理指導"
                提供サービス_実績フォロー.tgl居宅療養管理指導.Checked = True
                adp居宅療養管理指導 = New OleDbDataAdapter("SELECT 居宅療養管理指導.* FROM 居宅療養管理指導 ORDER BY 居宅療養管理指導.サービスコード", cn)
                tbl居宅療養管理指導 = New DataTable()
                adp居宅療養管理指導.Fill(tbl居宅療養管理指導)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl居宅療養管理指導
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This label has no short-term suffix, yet the toggle it sets is named
            ' 特定施設入居者生活介護短期利用以外. The query reads the unsuffixed table 特定施設入居者生活介護.
            Case "特定施設入居者生活介護"
                提供サービス_実績フォロー.tgl特定施設入居者生活介護短期利用以外.Checked = True
                adp特定施設入居者生活介護 = New OleDbDataAdapter("SELECT 特定施設入居者生活介護.* FROM 特定施設入居者生活介護 ORDER BY 特定施設入居者生活介護.サービスコード", cn)
                tbl特定施設入居者生活介護 = New DataTable()
                adp特定施設入居者生活介護.Fill(tbl特定施設入居者生活介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl特定施設入居者生活介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' 介護老人福祉施設 is also one of the three labels in the second Select Case. Choosing it
            ' therefore both loads a code table and shows the meal-funding fields.
            Case "介護老人福祉施設"

                ' This uses the same month split as 短期入所生活介護: the (1) table for H27.04 to H27.07,
                ' and the (2) table from H27.08 on.
                If (cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07") Then
                    提供サービス_実績フォロー.tgl介護老人福祉施設.Checked = True
                    ' Example: "H27.04" passes the lower bound exactly, since >= includes
                    ' equality, so the (1) table is loaded for the first month of the range.
                    adp介護老人福祉施設1 = New OleDbDataAdapter("SELECT [介護老人福祉施設(1)].* FROM [介護老人福祉施設(1)] ORDER BY [介護老人福祉施設(1)].サービスコード", cn)
                    tbl介護老人福祉施設1 = New DataTable()
                    adp介護老人福祉施設1.Fill(tbl介護老人福祉施設1)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護老人福祉施設1
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If
                ' An entry such as "H27.03" fails both tests. The toggle and the grid then stay as
                ' they were, yet the funding fields are still shown, because the second Select
                ' Case looks only at the care type.
                If (cbo実施年月.Text >= "H27.08") Then
                    提供サービス_実績フォロー.tgl介護老人福祉施設.Checked = True
                    adp介護老人福祉施設2 = New OleDbDataAdapter("SELECT [介護老人福祉施設(2)].* FROM [介護老人福祉施設(2)] ORDER BY [介護老人福祉施設(2)].サービスコード", cn)
                    tbl介護老人福祉施設2 = New DataTable()
                    adp介護老人福祉施設2.Fill(tbl介護老人福祉施設2)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護老人福祉施設2
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If


            ' 介護老人保健施設 has one plain table and is also a facility label in the second Select Case,
            ' so its funding fields are shown.
            Case "介護老人保健施設"
                提供サービス_実績フォロー.tgl介護老人保健施設.Checked = True
                adp介護老人保健施設 = New OleDbDataAdapter("SELECT 介護老人保健施設.* FROM 介護老人保健施設 ORDER BY 介護老人保健施設.サービスコード", cn)
                tbl介護老人保健施設 = New DataTable()
                adp介護老人保健施設.Fill(tbl介護老人保健施設)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護老人保健施設
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' 介護老人療養施設 is the third facility label. Its table name has no parentheses, so no
            ' brackets are used.
            Case "介護老人療養施設"
                提供サービス_実績フォロー.tgl介護老人療養施設.Checked = True
                adp介護老人療養施設 = New OleDbDataAdapter("SELECT 介護老人療養施設.* FROM 介護老人療養施設 ORDER BY 介護老人療養施設.サービスコード", cn)
                tbl介護老人療養施設 = New DataTable()
                adp介護老人療養施設.Fill(tbl介護老人療養施設)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護老人療養施設
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The label is 特定入所者介護, but the query reads the longer table name 特定入所者介護サービス. This
            ' label is not among the facility labels below, so the funding fields are hidden when
            ' it is chosen.
            Case "特定入所者介護"
                提供サービス_実績フォロー.tgl特定入所者介護.Checked = True
                adp特定入所者介護 = New OleDbDataAdapter("SELECT 特定入所者介護サービス.* FROM 特定入所者介護サービス ORDER BY 特定入所者介護サービス.サービスコード", cn)
                tbl特定入所者介護 = New DataTable()
                adp特定入所者介護.Fill(tbl特定入所者介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl特定入所者介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' Each 介護予防 branch reads its own 介護予防 table and follows the same load-and-bind steps
            ' as the branches above.
            Case "介護予防訪問介護"
                提供サービス_実績フォロー.tgl介護予防訪問介護.Checked = True
                adp介護予防訪問介護 = New OleDbDataAdapter("SELECT 介護予防訪問介護.* FROM 介護予防訪問介護 ORDER BY 介護予防訪問介護.サービスコード", cn)
                tbl介護予防訪問介護 = New DataTable()
                adp介護予防訪問介護.Fill(tbl介護予防訪問介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防訪問介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader


            ' The label, variables and table name are all 介護予防訪問入浴介護, used bare because the name
            ' has no special characters.
            Case "介護予防訪問入浴介護"
                提供サービス_実績フォロー.tgl介護予防訪問入浴介護.Checked = True
                adp介護予防訪問入浴介護 = New OleDbDataAdapter("SELECT 介護予防訪問入浴介護.* FROM 介護予防訪問入浴介護 ORDER BY 介護予防訪問入浴介護.サービスコード", cn)
                tbl介護予防訪問入浴介護 = New DataTable()
                adp介護予防訪問入浴介護.Fill(tbl介護予防訪問入浴介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防訪問入浴介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This single table has no month split, so the result depends only on the combo text.
            Case "介護予防訪問看護"
                提供サービス_実績フォロー.tgl介護予防訪問看護.Checked = True
                adp介護予防訪問看護 = New OleDbDataAdapter("SELECT 介護予防訪問看護.* FROM 介護予防訪問看護 ORDER BY 介護予防訪問看護.サービスコード", cn)
                tbl介護予防訪問看護 = New DataTable()
                adp介護予防訪問看護.Fill(tbl介護予防訪問看護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防訪問看護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            ' As with 訪問リハ, the short form appears only in the code names. The SQL uses the full
            ' 介護予防訪問リハビリテーション.
            Case "介護予防訪問リハビリテーション"
                提供サービス_実績フォロー.tgl介護予防訪問リハ.Checked = True
                adp介護予防訪問リハ = New OleDbDataAdapter("SELECT 介護予防訪問リハビリテーション.* FROM 介護予防訪問リハビリテーション ORDER BY 介護予防訪問リハビリテーション.サービスコード", cn)
                tbl介護予防訪問リハ = New DataTable()
                adp介護予防訪問リハ.Fill(tbl介護予防訪問リハ)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防訪問リハ
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader


            ' The toggle name tgl介護予防療養管理指導 drops 居宅, while the label, the variables and the table
            ' name keep it.
            Case "介護予防居宅療養管理指導"
                提供サービス_実績フォロー.tgl介護予防療養管理指導.Checked = True
                adp介護予防居宅療養管理指導 = New OleDbDataAdapter("SELECT 介護予防居宅療養管理指導.* FROM 介護予防居宅療養管理指導 ORDER BY 介護予防居宅療養管理指導.サービスコード", cn)
                tbl介護予防居宅療養管理指導 = New DataTable()
                adp介護予防居宅療養管理指導.Fill(tbl介護予防居宅療養管理指導)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防居宅療養管理指導
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This is a single table with a plain name, so it is read with no brackets and no
            ' month test.
            Case "介護予防通所介護"
                提供サービス_実績フォロー.tgl介護予防通所介護.Checked = True
                adp介護予防通所介護 = New OleDbDataAdapter("SELECT 介護予防通所介護.* FROM 介護予防通所介護 ORDER BY 介護予防通所介護.サービスコード", cn)
                tbl介護予防通所介護 = New DataTable()
                adp介護予防通所介護.Fill(tbl介護予防通所介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防通所介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' Both the label and the table name begin with 介護予防介護予防. The label must match the
            ' combo item text as it stands, and the SELECT must name the table exactly as it is
            ' stored in the database.
            Case "介護予防介護予防通所リハビリテーション"
                提供サービス_実績フォロー.tgl介護予防通所リハ.Checked = True
                adp介護予防通所リハ = New OleDbDataAdapter("SELECT 介護予防介護予防通所リハビリテーション.* FROM 介護予防介護予防通所リハビリテーション ORDER BY 介護予防介護予防通所リハビリテーション.サービスコード", cn)
                tbl介護予防通所リハ = New DataTable()
                adp介護予防通所リハ.Fill(tbl介護予防通所リハ)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防通所リハ
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The label, variables and table share the name 介護予防福祉用具貸与. Rows are ordered by
            ' サービスコード like every other table.
            Case "介護予防福祉用具貸与"
                提供サービス_実績フォロー.tgl介護予防福祉用具貸与.Checked = True
                adp介護予防福祉用具貸与 = New OleDbDataAdapter("SELECT 介護予防福祉用具貸与.* FROM 介護予防福祉用具貸与 ORDER BY 介護予防福祉用具貸与.サービスコード", cn)
                tbl介護予防福祉用具貸与 = New DataTable()
                adp介護予防福祉用具貸与.Fill(tbl介護予防福祉用具貸与)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防福祉用具貸与
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防短期入所生活介護"
                ' This uses the same month split: the (1) table for H27.04 to H27.07, and the (2)
                ' table from H27.08 on.
                If (cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07") Then
                    提供サービス_実績フォロー.tgl介護予防短期入所生活介護.Checked = True
                    ' On this path only the (1) pair is assigned. The (2) pair below stays Nothing
                    ' unless its own test passes.
                    adp介護予防短期入所生活介護1 = New OleDbDataAdapter("SELECT [介護予防短期入所生活介護(1)].* FROM [介護予防短期入所生活介護(1)] ORDER BY [介護予防短期入所生活介護(1)].サービスコード", cn)
                    tbl介護予防短期入所生活介護1 = New DataTable()
                    adp介護予防短期入所生活介護1.Fill(tbl介護予防短期入所生活介護1)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防短期入所生活介護1
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If
                If (cbo実施年月.Text >= "H27.08") Then
                    提供サービス_実績フォロー.tgl介護予防短期入所生活介護.Checked = True
                    ' Example: with "H28.03" the first test fails at the third character, because
                    ' "8" is greater than "7". This test passes, so the (2) table is shown.
                    adp介護予防短期入所生活介護2 = New OleDbDataAdapter("SELECT [介護予防短期入所生活介護(2)].* FROM [介護予防短期入所生活介護(2)] ORDER BY [介護予防短期入所生活介護(2)].サービスコード", cn)
                    tbl介護予防短期入所生活介護2 = New DataTable()
                    adp介護予防短期入所生活介護2.Fill(tbl介護予防短期入所生活介護2)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防短期入所生活介護2
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If

            ' The label spells out 介護老人保健施設 while the table name uses 老健, inside brackets because
            ' of the parentheses.
            Case "介護予防短期入所療養介護(介護老人保健施設)"
                提供サービス_実績フォロー.tgl介護予防短期入所療養老健.Checked = True
                ' The variables use 老健 like the table. The label spells the facility out, so both
                ' texts must be kept as they stand.
                adp介護予防短期入所療養老健 = New OleDbDataAdapter("SELECT [介護予防短期入所療養介護(老健)].* FROM [介護予防短期入所療養介護(老健)] ORDER BY [介護予防短期入所療養介護(老健)].サービスコード", cn)
                tbl介護予防短期入所療養老健 = New DataTable()
                adp介護予防短期入所療養老健.Fill(tbl介護予防短期入所療養老健)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防短期入所療養老健
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防短期入所療養介護(医療施設等)"
                提供サービス_実績フォロー.tgl介護予防短期入所療養医療施設.Checked = True
                ' The toggle name ends in 医療施設, while the label and the bracketed table name say
                ' 医療施設等.
                adp介護予防短期入所療養医療 = New OleDbDataAdapter("SELECT [介護予防短期入所療養介護(医療施設等)].* FROM [介護予防短期入所療養介護(医療施設等)] ORDER BY [介護予防短期入所療養介護(医療施設等)].サービスコード", cn)
                tbl介護予防短期入所療養医療 = New DataTable()
                adp介護予防短期入所療養医療.Fill(tbl介護予防短期入所療養医療)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防短期入所療養医療
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' 介護予防支援 is a plain single table, read with no brackets and no month test.
            Case "介護予防支援"
                提供サービス_実績フォロー.tgl介護予防支援.Checked = True
                adp介護予防支援 = New OleDbDataAdapter("SELECT 介護予防支援.* FROM 介護予防支援 ORDER BY 介護予防支援.サービスコード", cn)
                tbl介護予防支援 = New DataTable()
                adp介護予防支援.Fill(tbl介護予防支援)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防支援
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The variables shorten the name to 介護予防特定施設, while the label and the SQL use the full
            ' 介護予防特定施設入居者生活介護.
            Case "介護予防特定施設入居者生活介護"
                提供サービス_実績フォロー.tgl介護予防特定施設入居者生活介護.Checked = True
                adp介護予防特定施設 = New OleDbDataAdapter("SELECT 介護予防特定施設入居者生活介護.* FROM 介護予防特定施設入居者生活介護 ORDER BY 介護予防特定施設入居者生活介護.サービスコード", cn)
                tbl介護予防特定施設 = New DataTable()
                adp介護予防特定施設.Fill(tbl介護予防特定施設)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防特定施設
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "特定入所者介護予防"


                ' This uses the same month split: the (1) table for H27.04 to H27.07, and the (2)
                ' table from H27.08 on. Both tables carry サービス in their names, unlike the Case
                ' label.
                If (cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07") Then
                    提供サービス_実績フォロー.tgl特定入所者介護予防.Checked = True
                    ' Example: "H27.06" lies inside the H27.04 to H27.07 range, so
                    ' [特定入所者介護予防サービス(1)] is bound and the (2) block below does not run its load.
                    adp特定入所者介護予防1 = New OleDbDataAdapter("SELECT [特定入所者介護予防サービス(1)].* FROM [特定入所者介護予防サービス(1)] ORDER BY [特定入所者介護予防サービス(1)].サービスコード", cn)
                    tbl特定入所者介護予防1 = New DataTable()
                    adp特定入所者介護予防1.Fill(tbl特定入所者介護予防1)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl特定入所者介護予防1
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If
                ' The toggle is set the same way for either table, so the toggle alone does not
                ' show which of the two tables was loaded.
                If (cbo実施年月.Text >= "H27.08") Then
                    提供サービス_実績フォロー.tgl特定入所者介護予防.Checked = True
                    adp特定入所者介護予防2 = New OleDbDataAdapter("SELECT [特定入所者介護予防サービス(2)].* FROM [特定入所者介護予防サービス(2)] ORDER BY [特定入所者介護予防サービス(2)].サービスコード", cn)
                    tbl特定入所者介護予防2 = New DataTable()
                    adp特定入所者介護予防2.Fill(tbl特定入所者介護予防2)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl特定入所者介護予防2
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If


            ' The label has a space before 訪問看護 and must match the combo item exactly. The "・" in
            ' the table name is another reason for the brackets.
            Case "定期巡回・随時対応型訪問介護 訪問看護"
                提供サービス_実績フォロー.tgl定期巡回随時対応訪問介護訪問看護.Checked = True
                adp定期巡回 = New OleDbDataAdapter("SELECT [定期巡回・随時対応型訪問介護].* FROM [定期巡回・随時対応型訪問介護] ORDER BY [定期巡回・随時対応型訪問介護].サービスコード", cn)
                ' The variables use the short form 定期巡回, and the query uses the full bracketed
                ' table name. The 訪問看護 part of the label does not appear in the table name.
                tbl定期巡回 = New DataTable()
                adp定期巡回.Fill(tbl定期巡回)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl定期巡回
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' 夜間対応型訪問介護 has one table with a plain name, so no brackets are needed.
            Case "夜間対応型訪問介護"
                提供サービス_実績フォロー.tgl夜間対応型訪問介護.Checked = True
                adp夜間対応型訪問介護 = New OleDbDataAdapter("SELECT 夜間対応型訪問介護.* FROM 夜間対応型訪問介護 ORDER BY 夜間対応型訪問介護.サービスコード", cn)
                tbl夜間対応型訪問介護 = New DataTable()
                adp夜間対応型訪問介護.Fill(tbl夜間対応型訪問介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl夜間対応型訪問介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' 認知症対応型通所介護 is also a plain single table. Its label and table name are identical.
            Case "認知症対応型通所介護"
                提供サービス_実績フォロー.tgl認知症対応型通所介護.Checked = True
                adp認知症対応型通所介護 = New OleDbDataAdapter("SELECT 認知症対応型通所介護.* FROM 認知症対応型通所介護 ORDER BY 認知症対応型通所介護.サービスコード", cn)
                tbl認知症対応型通所介護 = New DataTable()
                adp認知症対応型通所介護.Fill(tbl認知症対応型通所介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl認知症対応型通所介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' Tables split by short-term use come in pairs named (短期利用) and (短期利用以外). Each label
            ' picks one of them by its full bracketed name.
            Case "小規模多機能型居宅介護(短期利用以外)"
                提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用以外.Checked = True
                adp小規模多機能短期利用以外 = New OleDbDataAdapter("SELECT [小規模多機能型居宅介護(短期利用以外)].* FROM [小規模多機能型居宅介護(短期利用以外)] ORDER BY [小規模多機能型居宅介護(短期利用以外)].サービスコード", cn)
                tbl小規模多機能短期利用以外 = New DataTable()
                adp小規模多機能短期利用以外.Fill(tbl小規模多機能短期利用以外)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl小規模多機能短期利用以外
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This is the short-term counterpart of the branch above. It sets a different toggle
            ' and reads the (短期利用) table, so the two labels never bind the same rows.
            Case "小規模多機能型居宅介護(短期利用)"
                提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用.Checked = True
                adp小規模多機能短期利用 = New OleDbDataAdapter("SELECT [小規模多機能型居宅介護(短期利用)].* FROM [小規模多機能型居宅介護(短期利用)] ORDER BY [小規模多機能型居宅介護(短期利用)].サービスコード", cn)
                tbl小規模多機能短期利用 = New DataTable()
                adp小規模多機能短期利用.Fill(tbl小規模多機能短期利用)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl小規模多機能短期利用
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The variables shorten the name to 認知症共同生活, but the label and the bracketed table
            ' keep the full 認知症対応型共同生活介護.
            Case "認知症対応型共同生活介護(短期利用以外)"
                提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用以外.Checked = True
                adp認知症共同生活短期利用以外 = New OleDbDataAdapter("SELECT [認知症対応型共同生活介護(短期利用以外)].* FROM [認知症対応型共同生活介護(短期利用以外)] ORDER BY [認知症対応型共同生活介護(短期利用以外)].サービスコード", cn)
                tbl認知症共同生活短期利用以外 = New DataTable()
                adp認知症共同生活短期利用以外.Fill(tbl認知症共同生活短期利用以外)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl認知症共同生活短期利用以外
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This label picks the (短期利用) table of the pair above. The toggle name carries the
            ' same suffix without parentheses.
            Case "認知症対応型共同生活介護(短期利用)"
                提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用.Checked = True
                adp認知症共同生活短期利用 = New OleDbDataAdapter("SELECT [認知症対応型共同生活介護(短期利用)].* FROM [認知症対応型共同生活介護(短期利用)] ORDER BY [認知症対応型共同生活介護(短期利用)].サービスコード", cn)
                tbl認知症共同生活短期利用 = New DataTable()
                adp認知症共同生活短期利用.Fill(tbl認知症共同生活短期利用)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl認知症共同生活短期利用
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' The variables shorten the name to 地域密着型特定施設, while the label and the SQL use the
            ' full name with its (短期利用以外) suffix.
            Case "地域密着型特定施設入居者生活介護(短期利用以外)"
                提供サービス_実績フォロー.tgl地域密着型特定施設入居者生活介護短期利用以外.Checked = True
                adp地域密着型特定施設短期利用以外 = New OleDbDataAdapter("SELECT [地域密着型特定施設入居者生活介護(短期利用以外)].* FROM [地域密着型特定施設入居者生活介護(短期利用以外)] ORDER BY [地域密着型特定施設入居者生活介護(短期利用以外)].サービスコード", cn)
                tbl地域密着型特定施設短期利用以外 = New DataTable()
                adp地域密着型特定施設短期利用以外.Fill(tbl地域密着型特定施設短期利用以外)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl地域密着型特定施設短期利用以外
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This is the short-term member of the pair. It has its own toggle and its own
            ' bracketed table.
            Case "地域密着型特定施設入居者生活介護(短期利用)"
                提供サービス_実績フォロー.tgl地域密着型特定施設入居者生活介護短期利用.Checked = True
                adp地域密着型特定施設短期利用 = New OleDbDataAdapter("SELECT [地域密着型特定施設入居者生活介護(短期利用)].* FROM [地域密着型特定施設入居者生活介護(短期利用)] ORDER BY [地域密着型特定施設入居者生活介護(短期利用)].サービスコード", cn)
                tbl地域密着型特定施設短期利用 = New DataTable()
                adp地域密着型特定施設短期利用.Fill(tbl地域密着型特定施設短期利用)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl地域密着型特定施設短期利用
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "地域密着型介護老人福祉施設入所者生活介護"
                ' This uses the same month split: the (1) table for H27.04 to H27.07, and the (2)
                ' table from H27.08 on. The table names are shorter than the Case label.
                If (cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07") Then
                    提供サービス_実績フォロー.tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True
                    ' Example: "H27.07" is the last month that loads this (1) table. It equals the
                    ' upper bound, and <= includes equality.
                    adp地域密着型介護老人福祉施設1 = New OleDbDataAdapter("SELECT [地域密着型介護老人福祉施設(1)].* FROM [地域密着型介護老人福祉施設(1)] ORDER BY [地域密着型介護老人福祉施設(1)].サービスコード", cn)
                    tbl地域密着型介護老人福祉施設1 = New DataTable()
                    adp地域密着型介護老人福祉施設1.Fill(tbl地域密着型介護老人福祉施設1)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl地域密着型介護老人福祉施設1
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If
                ' A month from "H27.08" on loads the (2) table here. The toggle is the same one
                ' the (1) path sets.
                If (cbo実施年月.Text >= "H27.08") Then
                    提供サービス_実績フォロー.tgl地域密着型介護老人福祉施設入所者生活介護.Checked = True
                    adp地域密着型介護老人福祉施設2 = New OleDbDataAdapter("SELECT [地域密着型介護老人福祉施設(2)].* FROM [地域密着型介護老人福祉施設(2)] ORDER BY [地域密着型介護老人福祉施設(2)].サービスコード", cn)
                    tbl地域密着型介護老人福祉施設2 = New DataTable()
                    adp地域密着型介護老人福祉施設2.Fill(tbl地域密着型介護老人福祉施設2)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl地域密着型介護老人福祉施設2
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If


            ' The 複合型サービス tables are split into (短期利用以外) and (短期利用), and each label selects one by
            ' its bracketed name.
            Case "複合型サービス(短期利用以外)"
                提供サービス_実績フォロー.tgl複合型サービス短期利用以外.Checked = True
                ' The variables shorten the name to 複合型, while the SQL keeps the full 複合型サービス
                ' inside brackets.
                adp複合型短期利用以外 = New OleDbDataAdapter("SELECT [複合型サービス(短期利用以外)].* FROM [複合型サービス(短期利用以外)] ORDER BY [複合型サービス(短期利用以外)].サービスコード", cn)
                tbl複合型短期利用以外 = New DataTable()
                adp複合型短期利用以外.Fill(tbl複合型短期利用以外)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl複合型短期利用以外
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "複合型サービス(短期利用)"
                提供サービス_実績フォロー.tgl複合型サービス短期利用.Checked = True
                ' This is the short-term member of the 複合型サービス pair. It reads its own table and
                ' sets its own toggle.
                adp複合型短期利用 = New OleDbDataAdapter("SELECT [複合型サービス(短期利用)].* FROM [複合型サービス(短期利用)] ORDER BY [複合型サービス(短期利用)].サービスコード", cn)
                tbl複合型短期利用 = New DataTable()
                adp複合型短期利用.Fill(tbl複合型短期利用)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl複合型短期利用
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This table has a plain name, so no brackets are needed.
            Case "地域密着型通所介護"
                提供サービス_実績フォロー.tgl地域密着型通所介護.Checked = True
                adp地域密着型通所介護 = New OleDbDataAdapter("SELECT 地域密着型通所介護.* FROM 地域密着型通所介護 ORDER BY 地域密着型通所介護.サービスコード", cn)
                tbl地域密着型通所介護 = New DataTable()
                adp地域密着型通所介護.Fill(tbl地域密着型通所介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl地域密着型通所介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            ' This is a single plain table, so it needs no brackets and no month test.
            Case "介護予防認知症対応型通所介護"
                提供サービス_実績フォロー.tgl介護予防認知症対応型通所介護.Checked = True
                adp介護予防認知症対応型通所介護 = New OleDbDataAdapter("SELECT 介護予防認知症対応型通所介護.* FROM 介護予防認知症対応型通所介護 ORDER BY 介護予防認知症対応型通所介護.サービスコード", cn)
                tbl介護予防認知症対応型通所介護 = New DataTable()
                adp介護予防認知症対応型通所介護.Fill(tbl介護予防認知症対応型通所介護)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防認知症対応型通所介護
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防小規模多機能型居宅介護(短期利用以外)"
                提供サービス_実績フォロー.tgl小規模多機能型居宅介護短期利用以外.Checked = True
                ' The query reads the 介護予防 variant of the (短期利用以外) table, bracketed because of its
                ' parentheses.
                adp介護予防小規模多機能短期利用以外 = New OleDbDataAdapter("SELECT [介護予防小規模多機能型居宅介護(短期利用以外)].* FROM [介護予防小規模多機能型居宅介護(短期利用以外)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用以外)].サービスコード", cn)
                tbl介護予防小規模多機能短期利用以外 = New DataTable()
                adp介護予防小規模多機能短期利用以外.Fill(tbl介護予防小規模多機能短期利用以外)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防小規模多機能短期利用以外
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防小規模多機能型居宅介護(短期利用)"
                提供サービス_実績フォロー.tgl介護予防小規模多機能型居宅介護短期利用.Checked = True
                ' The query reads the 介護予防 (短期利用) table, bracketed because of its parentheses.
                adp介護予防小規模多機能短期利用 = New OleDbDataAdapter("SELECT [介護予防小規模多機能型居宅介護(短期利用)].* FROM [介護予防小規模多機能型居宅介護(短期利用)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用)].サービスコード", cn)
                tbl介護予防小規模多機能短期利用 = New DataTable()
                adp介護予防小規模多機能短期利用.Fill(tbl介護予防小規模多機能短期利用)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防小規模多機能短期利用
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防認知症対応型共同生活介護(短期利用以外)"
                提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用以外.Checked = True
                ' The variables shorten the name to 認知症共同生活. The SQL keeps the full bracketed 介護予防
                ' table name.
                adp介護予防認知症共同生活短期利用以外 = New OleDbDataAdapter("SELECT [介護予防認知症対応型共同生活介護(短期利用以外)].* FROM [介護予防認知症対応型共同生活介護(短期利用以外)] ORDER BY [介護予防認知症対応型共同生活介護(短期利用以外)].サービスコード", cn)
                tbl介護予防認知症共同生活短期利用以外 = New DataTable()
                adp介護予防認知症共同生活短期利用以外.Fill(tbl介護予防認知症共同生活短期利用以外)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防認知症共同生活短期利用以外
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "介護予防認知症対応型共同生活介護(短期利用)"
                提供サービス_実績フォロー.tgl認知症対応型共同生活介護短期利用.Checked = True
                ' This is the short-term member of the 介護予防 pair above. The SQL names the table in
                ' full.
                adp介護予防認知症共同生活短期利用 = New OleDbDataAdapter("SELECT [介護予防認知症対応型共同生活介護(短期利用)].* FROM [介護予防認知症対応型共同生活介護(短期利用)] ORDER BY [介護予防認知症対応型共同生活介護(短期利用)].サービスコード", cn)
                tbl介護予防認知症共同生活短期利用 = New DataTable()
                adp介護予防認知症共同生活短期利用.Fill(tbl介護予防認知症共同生活短期利用)
                提供サービス_実績フォロー.DataGridView1.DataSource = tbl介護予防認知症共同生活短期利用
                提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader

            Case "特定入所者介護(地域密着型)"

                ' This uses the same month split: the (1) table for H27.04 to H27.07, and the (2)
                ' table from H27.08 on.
                If (cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07") Then
                    提供サービス_実績フォロー.tgl特定入所者介護地域密着型.Checked = True
                    ' The table name has two sets of parentheses, and the brackets keep the whole
                    ' name as one identifier.
                    adp特定入所者介護地域密着型1 = New OleDbDataAdapter("SELECT [特定入所者介護(地域密着型)(1)].* FROM [特定入所者介護(地域密着型)(1)] ORDER BY [特定入所者介護(地域密着型)(1)].サービスコード", cn)
                    ' In these names the suffixes 1 and 2 match the (1) and (2) in the table
                    ' names, not the (地域密着型) part.
                    tbl特定入所者介護地域密着型1 = New DataTable()
                    adp特定入所者介護地域密着型1.Fill(tbl特定入所者介護地域密着型1)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl特定入所者介護地域密着型1
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If
                ' As in the other month splits, this test stands on its own rather than as an
                ' ElseIf, and the two ranges cannot both match.
                If (cbo実施年月.Text >= "H27.08") Then
                    提供サービス_実績フォロー.tgl特定入所者介護地域密着型.Checked = True
                    adp特定入所者介護地域密着型2 = New OleDbDataAdapter("SELECT [特定入所者介護(地域密着型)(2)].* FROM [特定入所者介護(地域密着型)(2)] ORDER BY [特定入所者介護(地域密着型)(2)].サービスコード", cn)
                    tbl特定入所者介護地域密着型2 = New DataTable()
                    adp特定入所者介護地域密着型2.Fill(tbl特定入所者介護地域密着型2)
                    提供サービス_実績フォロー.DataGridView1.DataSource = tbl特定入所者介護地域密着型2
                    提供サービス_実績フォロー.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                End If

        End Select

        ' This block runs after the table load for every selection, even one that no Case above
        ' matched. The facility branch shows the twelve meal-provision public-funding controls,
        ' and every other service type hides them.
        Select Case cbo介護の種類.Text
            ' The same Text is tested again here, so these labels must also match the combo items
            ' exactly. Each of the three also has a loading branch in the first Select Case.
            Case "介護老人福祉施設", "介護老人保健施設", "介護老人療養施設"
                ' Funding sources 1 to 3 each have a label and a text box for the day count and
                ' for the billed amount. All twelve controls are shown together, so no label is
                ' left standing without its field.
                lbl公費1対象食事提供延べ日数.Visible = True
                ' The labels for funding sources 2 and 3 are set in the same step as source 1, so
                ' the three always share one Visible state.
                lbl公費2対象食事提供延べ日数.Visible = True
                lbl公費3対象食事提供延べ日数.Visible = True
                lbl公費1食事提供請求額.Visible = True
                lbl公費2食事提供請求額.Visible = True
                lbl公費3食事提供請求額.Visible = True

                ' The text boxes follow the same order as the labels: day counts for sources 1 to
                ' 3, then billed amounts.
                txt公費1対象食事提供延べ日数.Visible = True
                txt公費2対象食事提供延べ日数.Visible = True
                txt公費3対象食事提供延べ日数.Visible = True
                txt公費1食事提供請求額.Visible = True
                txt公費2食事提供請求額.Visible = True
                txt公費3食事提供請求額.Visible = True
            ' Any other text lands here, including an empty selection and a label that has no
            ' loading branch above.
            Case Else
                '介護給付費請求系以外非表示

                lbl公費1対象食事提供延べ日数.Visible = False
                ' The labels are hidden in the same order in which the facility branch shows them.
                lbl公費2対象食事提供延べ日数.Visible = False
                lbl公費3対象食事提供延べ日数.Visible = False
                lbl公費1食事提供請求額.Visible = False
                lbl公費2食事提供請求額.Visible = False
                lbl公費3食事提供請求額.Visible = False

                ' Hiding does not clear these text boxes. Values typed in while a facility type
                ' was chosen stay in their Text after switching to another type.
                txt公費1対象食事提供延べ日数.Visible = False
                txt公費2対象食事提供延べ日数.Visible = False
                txt公費3対象食事提供延べ日数.Visible = False
                txt公費1食事提供請求額.Visible = False
                txt公費2食事提供請求額.Visible = False
                txt公費3食事提供請求額.Visible = False
                Exit Select

        End Select

    End Sub
End Class
