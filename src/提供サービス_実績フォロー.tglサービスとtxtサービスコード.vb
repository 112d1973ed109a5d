' Loads service-code tables from a Jet database into DataGridView1 and keeps the service-code text
' box, the grid's current row and the month picker in step. Each toggle's Click handler queries
' only while its matching radio button (rdb介護給付, rdb予防給付 or rdb地域密着型) is checked, binds a new
' DataTable ordered by サービスコード to the grid, and then recolours the toggles. For three services the
' text of cbo実施年月 chooses between a "(1)" and a "(2)" table. Picking a grid row copies its code
' into txtサービスコード, and Enter, double-click or leaving that box rebuilds the grid and moves to the
' matching row.
Imports System.Data.OleDb
Partial Public Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrors txtサービスコード: the month-change handler copies the text box into it before the other
    ''' displays are refreshed.
    ''' </summary>
    Friend WithEvents cboサービスコード As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the first day of the month chosen in cbo実施年月.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Its text, in the form "H27.04", is compared as a string to choose between the (1) and (2)
    ''' tables, and is parsed into a date when the selection changes.
    ''' </summary>
    Friend WithEvents cbo実施年月 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Binds one of two tables, chosen by the month text, only while rdb予防給付 is checked. With any
    ''' other radio choice the grid keeps whatever it showed before, but the toggle colours are
    ''' still refreshed.
    ''' </summary>
    Private Sub tgl介護予防短期入所生活介護_Click(sender As Object, e As EventArgs) Handles tgl介護予防短期入所生活介護.Click
        ' The connection is never opened here, because OleDbDataAdapter.Fill opens a closed
        ' connection for the query and closes it again afterwards.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")

        ' The radio test gates only the query; the colour steps after End If run on every click.
        If rdb予防給付.Checked = True Then
            ' This is a plain string comparison, so "H27.05" falls between "H27.04" and "H27.07"
            ' and selects table (1). A text such as "H26.12", or an empty one, passes neither
            ' test, so the grid is not rebound.
            If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                Dim da As New OleDbDataAdapter("SELECT [介護予防短期入所生活介護(1)].* FROM [介護予防短期入所生活介護(1)] ORDER BY [介護予防短期入所生活介護(1)].サービスコード", cn)
                Dim dt As New DataTable
                ' Each click fills a fresh DataTable, so the rows shown earlier are replaced
                ' rather than merged.
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                ' Column 0 is the column that the click and search handlers read as the service
                ' code; here it is sized to fit its header.
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
            ' Any text that sorts at or after "H27.08", such as "H27.11" or "H28.01", selects
            ' table (2). The two ranges do not overlap, so at most one query runs per click.
            If cbo実施年月.Text >= "H27.08" Then
                Dim da As New OleDbDataAdapter("SELECT [介護予防短期入所生活介護(2)].* FROM [介護予防短期入所生活介護(2)] ORDER BY [介護予防短期入所生活介護(2)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
        End If
        ' tglColor is called before the highlight below, so the clicked toggle's LightCyan is the
        ' last colour written to it.
        Call tglColor()
        ' A toggle is highlighted only if it is still checked after the click; unchecking it
        ' leaves whatever colour tglColor left.
        If tgl介護予防短期入所生活介護.Checked = True Then
            Me.tgl介護予防短期入所生活介護.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Uses the same month split as the 介護予防短期入所生活介護 handler, but is gated on rdb介護給付 and reads the
    ''' 短期利用以外 tables (1) or (2).
    ''' </summary>
    Private Sub tgl特定施設入居者生活介護短期利用以外_Click(sender As Object, e As EventArgs) Handles tgl特定施設入居者生活介護短期利用以外.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                Dim da As New OleDbDataAdapter("SELECT [特定施設入居者生活介護(短期利用以外)(1)].* FROM [特定施設入居者生活介護(短期利用以外)(1)] ORDER BY [特定施設入居者生活介護(短期利用以外)(1)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
            If cbo実施年月.Text >= "H27.08" Then
                Dim da As New OleDbDataAdapter("SELECT [特定施設入居者生活介護(短期利用以外)(2)].* FROM [特定施設入居者生活介護(短期利用以外)(2)] ORDER BY [特定施設入居者生活介護(短期利用以外)(2)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If

        End If
        Call tglColor()
        If tgl特定施設入居者生活介護短期利用以外.Checked = True Then
            Me.tgl特定施設入居者生活介護短期利用以外.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Reads a single table with no month test, and only while rdb介護給付 is checked.
    ''' </summary>
    Private Sub tgl特定施設入居者生活介護短期利用_Click(sender As Object, e As EventArgs) Handles tgl特定施設入居者生活介護短期利用.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")

        If rdb介護給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [特定施設入居者生活介護(短期利用)].* FROM [特定施設入居者生活介護(短期利用)] ORDER BY [特定施設入居者生活介護(短期利用)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl特定施設入居者生活介護短期利用.Checked = True Then
            Me.tgl特定施設入居者生活介護短期利用.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Reads a single table while rdb予防給付 is checked; there is no month test.
    ''' </summary>
    Private Sub tgl介護予防特定施設入居者生活介護_Click(sender As Object, e As EventArgs) Handles tgl介護予防特定施設入居者生活介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb予防給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 介護予防特定施設入居者生活介護.* FROM 介護予防特定施設入居者生活介護 ORDER BY 介護予防特定施設入居者生活介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防特定施設入居者生活介護.Checked = True Then
            Me.tgl介護予防特定施設入居者生活介護.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Reads a single table while rdb介護給付 is checked.
    ''' </summary>
    Private Sub tgl福祉用具貸与_Click(sender As Object, e As EventArgs) Handles tgl福祉用具貸与.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 福祉用具貸与.* FROM 福祉用具貸与 ORDER BY 福祉用具貸与.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl福祉用具貸与.Checked = True Then
            Me.tgl福祉用具貸与.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' The 予防給付 counterpart of the 福祉用具貸与 handler; it reads its own table.
    ''' </summary>
    Private Sub tgl介護予防福祉用具貸与_Click(sender As Object, e As EventArgs) Handles tgl介護予防福祉用具貸与.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")

        If rdb予防給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 介護予防福祉用具貸与.* FROM 介護予防福祉用具貸与 ORDER BY 介護予防福祉用具貸与.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防福祉用具貸与.Checked = True Then
            Me.tgl介護予防福祉用具貸与.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Reads a single table while rdb介護給付 is checked.
    ''' </summary>
    Private Sub tgl居宅介護支援_Click(sender As Object, e As EventArgs) Handles tgl居宅介護支援.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 居宅介護支援.* FROM 居宅介護支援 ORDER BY 居宅介護支援.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl居宅介護支援.Checked = True Then
            Me.tgl居宅介護支援.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' This handler and the six below it share one shape: a single table, no month test, and
    ''' rdb地域密着型 as the gate.
    ''' </summary>
    Private Sub tgl夜間対応型訪問介護_Click(sender As Object, e As EventArgs) Handles tgl夜間対応型訪問介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 夜間対応型訪問介護.* FROM 夜間対応型訪問介護 ORDER BY 夜間対応型訪問介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl夜間対応型訪問介護.Checked = True Then
            Me.tgl夜間対応型訪問介護.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl認知症対応型通所介護_Click(sender As Object, e As EventArgs) Handles tgl認知症対応型通所介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 認知症対応型通所介護.* FROM 認知症対応型通所介護 ORDER BY 認知症対応型通所介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl認知症対応型通所介護.Checked = True Then
            Me.tgl認知症対応型通所介護.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Although its table is a 介護予防 one, it is loaded under rdb地域密着型, and it selects a bare *
    ''' rather than a table-qualified one, which returns the same columns from a single table.
    ''' </summary>
    Private Sub tgl介護予防認知症対応型通所介護_Click(sender As Object, e As EventArgs) Handles tgl介護予防認知症対応型通所介護.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT * FROM 介護予防認知症対応型通所介護 ORDER BY 介護予防認知症対応型通所介護.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防認知症対応型通所介護.Checked = True Then
            Me.tgl介護予防認知症対応型通所介護.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' 短期利用以外 and 短期利用 are separate tables with separate toggles, both here and for the 介護予防
    ''' counterparts further down.
    ''' </summary>
    Private Sub tgl小規模多機能型居宅介護短期利用以外_Click(sender As Object, e As EventArgs) Handles tgl小規模多機能型居宅介護短期利用以外.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [小規模多機能型居宅介護(短期利用以外)].* FROM [小規模多機能型居宅介護(短期利用以外)] ORDER BY [小規模多機能型居宅介護(短期利用以外)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl小規模多機能型居宅介護短期利用以外.Checked = True Then
            Me.tgl小規模多機能型居宅介護短期利用以外.BackColor = Color.LightCyan
        End If
    End Sub

    Private Sub tgl小規模多機能型居宅介護短期利用_Click(sender As Object, e As EventArgs) Handles tgl小規模多機能型居宅介護短期利用.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [小規模多機能型居宅介護(短期利用)].* FROM [小規模多機能型居宅介護(短期利用)] ORDER BY [小規模多機能型居宅介護(短期利用)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl小規模多機能型居宅介護短期利用.Checked = True Then
            Me.tgl小規模多機能型居宅介護短期利用.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Reads the 介護予防 短期利用以外 table under rdb地域密着型.
    ''' </summary>
    Private Sub tgl介護予防小規模多機能型居宅介護短期利用以外_Click(sender As Object, e As EventArgs) Handles tgl介護予防小規模多機能型居宅介護短期利用以外.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [介護予防小規模多機能型居宅介護(短期利用以外)].* FROM [介護予防小規模多機能型居宅介護(短期利用以外)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用以外)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防小規模多機能型居宅介護短期利用以外.Checked = True Then
            Me.tgl介護予防小規模多機能型居宅介護短期利用以外.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Reads the 介護予防 短期利用 table under rdb地域密着型.
    ''' </summary>
    Private Sub tgl介護予防小規模多機能型居宅介護短期利用_Click(sender As Object, e As EventArgs) Handles tgl介護予防小規模多機能型居宅介護短期利用.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb地域密着型.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT [介護予防小規模多機能型居宅介護(短期利用)].* FROM [介護予防小規模多機能型居宅介護(短期利用)] ORDER BY [介護予防小規模多機能型居宅介護(短期利用)].サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護予防小規模多機能型居宅介護短期利用.Checked = True Then
            Me.tgl介護予防小規模多機能型居宅介護短期利用.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Clicking cell content in any column copies column 0 of the current row into txtサービスコード. That
    ''' assignment raises TextChanged, which clears the count and time-band inputs.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim index As Integer = DataGridView1.CurrentCell.RowIndex
        ' The cell value is an Object and is converted to String when it is assigned to Text.
        txtサービスコード.Text = DataGridView1.Item(0, index).Value
    End Sub

    ''' <summary>
    ''' The third month-split handler, gated on rdb介護給付: "H27.04" to "H27.07" reads 介護老人福祉施設(1), and
    ''' "H27.08" onward reads (2).
    ''' </summary>
    Private Sub tgl介護老人福祉施設_Click(sender As Object, e As EventArgs) Handles tgl介護老人福祉施設.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")

        If rdb介護給付.Checked = True Then
            If cbo実施年月.Text >= "H27.04" And cbo実施年月.Text <= "H27.07" Then
                Dim da As New OleDbDataAdapter("SELECT [介護老人福祉施設(1)].* FROM [介護老人福祉施設(1)] ORDER BY [介護老人福祉施設(1)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
            If cbo実施年月.Text >= "H27.08" Then
                Dim da As New OleDbDataAdapter("SELECT [介護老人福祉施設(2)].* FROM [介護老人福祉施設(2)] ORDER BY [介護老人福祉施設(2)].サービスコード", cn)
                Dim dt As New DataTable
                da.Fill(dt)
                Me.DataGridView1.DataSource = dt
                Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            End If
        End If
        Call tglColor()
        If tgl介護老人福祉施設.Checked = True Then
            Me.tgl介護老人福祉施設.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Reads a single table while rdb介護給付 is checked; there is no month test.
    ''' </summary>
    Private Sub tgl介護老人保健施設_Click(sender As Object, e As EventArgs) Handles tgl介護老人保健施設.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 介護老人保健施設.* FROM 介護老人保健施設 ORDER BY 介護老人保健施設.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護老人保健施設.Checked = True Then
            Me.tgl介護老人保健施設.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Reads a single table while rdb介護給付 is checked.
    ''' </summary>
    Private Sub tgl介護老人療養施設_Click(sender As Object, e As EventArgs) Handles tgl介護老人療養施設.Click
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        If rdb介護給付.Checked = True Then
            Dim da As New OleDbDataAdapter("SELECT 介護老人療養施設.* FROM 介護老人療養施設 ORDER BY 介護老人療養施設.サービスコード", cn)
            Dim dt As New DataTable
            da.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
        End If
        Call tglColor()
        If tgl介護老人療養施設.Checked = True Then
            Me.tgl介護老人療養施設.BackColor = Color.LightCyan
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the box rebuilds the grid through 介護の種類別DGV表示.表示 and then looks up the typed
    ''' code in it. The KeyPress and Leave handlers repeat the same steps.
    ''' </summary>
    Private Sub txtサービスコード_DoubleClick(sender As Object, e As EventArgs) Handles txtサービスコード.DoubleClick
        ' The search runs after this call, so it scans whatever rows the call leaves in
        ' DataGridView1.
        Call 介護の種類別DGV表示.表示()
        Dim i As Integer
        ' The row whose code equals the text becomes the current row, the one 入力 reads its units from,
        ' and the grid is scrolled to it.
        For i = 0 To DataGridView1.RowCount - 1
            ' Every row is compared, so with duplicate codes the last match ends up as the current
            ' row at the top of the view. When nothing matches, the current cell and scroll
            ' position stay as they were.
            If DataGridView1.Rows(i).Cells(0).Value = txtサービスコード.Text Then
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(0)
                DataGridView1.FirstDisplayedScrollingRowIndex = i
            End If
        Next
        ' cmd入力 is enabled here only when row 0 holds the code; a match further down moves the
        ' selection but leaves the button alone.
        If DataGridView1.Rows(0).Cells(0).Value = txtサービスコード.Text Then
            Me.cmd入力.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Only Enter triggers the lookup. Because e.Handled is never set, every key, including Enter,
    ''' still reaches the box as usual.
    ''' </summary>
    Private Sub txtサービスコード_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtサービスコード.KeyPress
        'Enterキー判定
        If e.KeyChar = ControlChars.Cr Then
            ' Performs the same rebuild, search and row-0 check as the double-click handler.
            Call 介護の種類別DGV表示.表示()
            Dim i As Integer
            For i = 0 To DataGridView1.RowCount - 1
                If DataGridView1.Rows(i).Cells(0).Value = txtサービスコード.Text Then
                    DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(0)
                    DataGridView1.FirstDisplayedScrollingRowIndex = i
                End If
            Next
            If DataGridView1.Rows(0).Cells(0).Value = txtサービスコード.Text Then
                Me.cmd入力.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same rebuild and search when focus leaves the box, so a code typed without pressing
    ''' Enter is still located.
    ''' </summary>
    Private Sub txtサービスコード_Leave(sender As Object, e As EventArgs) Handles txtサービスコード.Leave
        Call 介護の種類別DGV表示.表示()
        Dim i As Integer
        For i = 0 To DataGridView1.RowCount - 1
            If DataGridView1.Rows(i).Cells(0).Value = txtサービスコード.Text Then
                DataGridView1.CurrentCell = DataGridView1.Rows(i).Cells(0)
                DataGridView1.FirstDisplayedScrollingRowIndex = i
            End If
        Next
        If DataGridView1.Rows(0).Cells(0).Value = txtサービスコード.Text Then
            Me.cmd入力.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Every change to the code, whether typed or copied from the grid, first calls
    ''' 提供サービス表示.公費給付表示. It then clears 回数, 時間帯1 and 時間帯2 and enables the time-band boxes only for
    ''' codes beginning with 1, 6 or 7, so "711111" enables them and "211111" disables them.
    ''' </summary>
    Private Sub txtサービスコード_TextChanged(sender As Object, e As EventArgs) Handles txtサービスコード.TextChanged
        Call 提供サービス表示.公費給付表示()
        回数.Text = ""
        時間帯1.Text = ""
        時間帯2.Text = ""
        '地域密着は時間帯を入力できる。
        If txtサービスコード.Text Like "1*" Or txtサービスコード.Text Like "6*" Or txtサービスコード.Text Like "7*" Then
            時間帯1.Enabled = True
            時間帯2.Enabled = True

        Else
            時間帯1.Enabled = False
            時間帯2.Enabled = False
        End If
        ' This runs unconditionally, so after any edit the button is enabled, even for a code that
        ' matches no grid row.
        Me.cmd入力.Enabled = True
    End Sub

    ''' <summary>
    ''' Converts the chosen month to a date for DateTimePicker1, then copies the code and refreshes
    ''' the service and record displays.
    ''' </summary>
    Private Sub cbo実施年月_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo実施年月.SelectedIndexChanged
        ' An empty selection skips only the date step; the copy and the refresh calls below still
        ' run.
        If cbo実施年月.Text <> "" Then
            ' Characters 2–3 give the year and characters 5–6 the month: "H27.04" gives 27 + 1988
            ' = 2015 and "04", and the string "2015/04/01" is converted to a Date.
            Dim myDate As Date = CStr((CDbl(Mid(cbo実施年月.Text, 2, 2)) + 1988)) & "/" & Mid(cbo実施年月.Text, 5, 2) & "/01"
            Dim YY1 As String = CStr(Year(myDate))
            Dim MM1 As String = CStr(Month(myDate))
            Dim DD1 As String = CStr(DateAndTime.Day(myDate))
            ' Year, month and day are read back from myDate and rebuilt into a DateTime, giving
            ' the same date, 2015/04/01 for "H27.04".
            Dim dt1 As Date = New DateTime(CInt(YY1), CInt(MM1), CInt(DD1))
            Me.DateTimePicker1.Value = dt1
        End If
        ' The text box's code is copied into cboサービスコード before 提供表示 and 計画実績表示 run.
        Me.cboサービスコード.Text = Me.txtサービスコード.Text
        Call 提供サービス表示.提供表示()
        ' The counts on the 実績フォロー tab follow the month too.
        Call 実績フォロー2.計画実績表示()
    End Sub

End Class
