' Fills in behaviour for a service-results form: a helper totals seven measured widths, and the
' Activated handler first runs 提供サービス表示.提供表示, then checks a Jet database of service codes. For
' each code prefix that returns no rows, it disables the matching toggle. The handler runs fifteen
' prefix queries, A1 through A9 and AA through AF, one after another on a single connection. Each
' query fills its own DataTable, which is used only for its row count. Because it handles
' Activated, the whole sequence repeats each time the form regains focus.
Imports System.Data.OleDb
Partial Public Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt食事費用 As System.Windows.Forms.TextBox
    Friend WithEvents pnl食事費用 As System.Windows.Forms.Panel
    Friend WithEvents txt食事提供費請求額 As System.Windows.Forms.TextBox
    Friend WithEvents txt標準負担額_月額 As System.Windows.Forms.TextBox
    Friend WithEvents txt食事提供費合計 As System.Windows.Forms.TextBox
    Friend WithEvents txt食事提供延べ日数 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents 食事費用情報BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 食事費用情報TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.食事費用情報TableAdapter
    Friend WithEvents txt標準負担額_日額 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label

    ''' <summary>
    ''' Measured sizes read by upGetHabaTotal; they must be assigned with at least seven entries
    ''' before that call, or reading haba(6) throws.
    ''' </summary>
    Dim haba() As SizeF
    Private Function upGetHabaTotal() As Integer
        Dim total As Single = 0
        ' Only indices 0 through 6 are added, so any further entries in haba do not change the
        ' total.
        For i As Integer = 0 To 6
            ' Sums are kept as Single and converted to Integer once at the end, rounding half to even,
            ' so fractions are kept until then. Seven widths of 10.5 give 74 (73.5 rounded).
            total = total + haba(i).Width
        Next
        Return CInt(total)

    End Function
    Private Sub 提供サービス_実績フォロー_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Runs before any database access, so its display work happens even if a later Fill
        ' throws.
        Call 提供サービス表示.提供表示()

        ' One connection object serves all fifteen adapters and is never opened explicitly: Fill
        ' opens a closed connection and closes it again, so each query opens and closes it in
        ' turn.
        Dim accessData As New OleDbConnection
        accessData.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb"

        '　サービスコード等チェック用（A1）

        Dim adapyobou1 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A1%'", accessData)
        Dim DT_yobou1 As New DataTable
        ' 'A1%' is a prefix match, so any code starting with A1 counts, and a single such row is
        ' enough to leave tgl訪問型 enabled.
        adapyobou1.Fill(DT_yobou1)

        ' This handler only ever disables toggles; one disabled on an earlier activation is not
        ' turned back on here if matching rows later appear.
        If DT_yobou1.Rows.Count = 0 Then

            tgl訪問型.Enabled = False

        End If

        ' Variable names do not follow the prefixes (adapyobou754 queries A2, adapyobou2 queries
        ' A3), so match each block by its LIKE pattern and the toggle it disables.
        Dim adapyobou754 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A2%'", accessData)
        Dim DT_yobou2 As New DataTable
        adapyobou754.Fill(DT_yobou2)

        If DT_yobou2.Rows.Count = 0 Then

            tgl訪問型独自.Enabled = False

        End If

        Dim adapyobou2 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A3%'", accessData)
        Dim DT_yobou3 As New DataTable
        adapyobou2.Fill(DT_yobou3)

        If DT_yobou3.Rows.Count = 0 Then

            tgl訪問型独自定率.Enabled = False

        End If

        Dim adapyobou3 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A4%'", accessData)
        Dim DT_yobou4 As New DataTable
        adapyobou3.Fill(DT_yobou4)

        If DT_yobou4.Rows.Count = 0 Then

            tgl訪問型独自定額.Enabled = False

        End If

        Dim ada4yobou3 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A5%'", accessData)
        Dim DT_yobou53 As New DataTable
        ada4yobou3.Fill(DT_yobou53)

        If DT_yobou53.Rows.Count = 0 Then

            tgl通所型.Enabled = False

        End If

        Dim adayobou4 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A6%'", accessData)
        Dim DT_yobou5 As New DataTable
        adayobou4.Fill(DT_yobou5)

        If DT_yobou5.Rows.Count = 0 Then

            tgl通所型独自.Enabled = False

        End If

        Dim adayobou5 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A7%'", accessData)
        Dim DT_yobou6 As New DataTable
        adayobou5.Fill(DT_yobou6)

        If DT_yobou6.Rows.Count = 0 Then

            tgl通所型独自定率.Enabled = False

        End If

        Dim adayobou6 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A8%'", accessData)
        Dim DT_yobou7 As New DataTable
        adayobou6.Fill(DT_yobou7)

        If DT_yobou7.Rows.Count = 0 Then

            tgl通所型独自定額.Enabled = False

        End If

        Dim adayobou7 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'A9%'", accessData)
        Dim DT_yobou8 As New DataTable
        adayobou7.Fill(DT_yobou8)

        If DT_yobou8.Rows.Count = 0 Then

            tglその他配食定率.Enabled = False

        End If

        ' After A9 the prefixes continue with the letters AA through AF rather than A10, keeping
        ' every pattern two characters long.
        Dim adayobou8 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AA%'", accessData)
        Dim DT_yobou9 As New DataTable
        adayobou8.Fill(DT_yobou9)

        If DT_yobou9.Rows.Count = 0 Then

            tglその他配食定額.Enabled = False

        End If

        Dim adayobou9 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AB%'", accessData)
        Dim DT_yobou10 As New DataTable
        adayobou9.Fill(DT_yobou10)

        If DT_yobou10.Rows.Count = 0 Then

            tglその他見守り定率.Enabled = False

        End If

        Dim adayobou10 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AC%'", accessData)
        Dim DT_yobou11 As New DataTable
        adayobou10.Fill(DT_yobou11)

        If DT_yobou11.Rows.Count = 0 Then

            tglその他見守り定額.Enabled = False

        End If

        Dim adayobo19 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AD%'", accessData)
        Dim DT_yobou12 As New DataTable
        adayobo19.Fill(DT_yobou12)

        If DT_yobou12.Rows.Count = 0 Then

            tglその他その他定率.Enabled = False

        End If

        Dim adayobou19 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AE%'", accessData)
        Dim DT_yobou13 As New DataTable
        adayobou19.Fill(DT_yobou13)

        If DT_yobou13.Rows.Count = 0 Then

            tglその他その他定額.Enabled = False

        End If

        ' The last check: the AF prefix decides tgl介護予防ケアマネ. Every DataTable in this method is
        ' local and is dropped when the handler returns.
        Dim adayobou20 As New OleDbDataAdapter("SELECT * FROM 介護予防日常生活支援総合事業費 WHERE サービスコード Like 'AF%'", accessData)
        Dim DT_yobou14 As New DataTable
        adayobou20.Fill(DT_yobou14)

        If DT_yobou14.Rows.Count = 0 Then

            tgl介護予防ケアマネ.Enabled = False

        End If

    End Sub

End Class
