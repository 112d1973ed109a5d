' Windows form partial class whose Activated handler fills the user-entry controls from the first
' row, in 整理番号 order, of the 共通項目 table in a Jet Access database, and whose helper totals the
' widths of the first seven haba items. Activated fires each time the form regains focus, so
' whenever the table has rows, values typed into those controls are replaced by the stored ones.
' The declared fields add a 利用者負担段階区分 combo box, binding source and table adapter, plus panels and
' a label.
Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents 利用者負担段階区分BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 利用者負担段階区分TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.利用者負担段階区分TableAdapter
    Friend WithEvents cbo利用者負担段階 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel238 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel239 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Sums the widths of the first seven entries of haba, so haba must hold at least seven items.
    ''' The sum is kept as Single and narrowed to Integer once at the end, with ties rounding to
    ''' even: 10.5 + 10.5 gives 21.
    ''' </summary>
    Private Function upGetHabaTotal() As Integer

        Dim tmpHaba As Single = 0

        For i = 0 To 6
            tmpHaba += haba(i).Width
        Next

        Return CInt(tmpHaba)

    End Function
    Private Sub 利用者登録_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The Using block disposes the connection even if Fill or a column lookup throws.
        Using OleDbConnection1 = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")
        OleDbConnection1.Open()

        ' Every row is read but only row 0 is used; the ORDER BY makes that the lowest 整理番号.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM 共通項目 ORDER BY 整理番号", OleDbConnection1)
        Dim dt As New DataTable
        da.Fill(dt)

        ' On an empty table every control keeps its current text.
        If dt.Rows.Count > 0 Then
            ' DBNull.ToString gives an empty string, so a null column clears the control instead
            ' of failing.
            txt整理番号.Text = dt(0).Item("整理番号").ToString
            よみ.Text = dt(0).Item("よみ").ToString
            氏名.Text = dt(0).Item("氏名").ToString

            cbo介護の種類.Text = dt(0).Item("介護の種類").ToString
            txt生年月日.Text = dt(0).Item("生年月日").ToString
            cbo性別.Text = dt(0).Item("性別").ToString
            利用者郵便番号.Text = dt(0).Item("郵便番号").ToString
            利用者住所.Text = dt(0).Item("住所").ToString
            利用者連絡先TEL.Text = dt(0).Item("連絡先TEL").ToString
            利用者連絡先FAX.Text = dt(0).Item("連絡先FAX").ToString
            cbo介護区分.Text = dt(0).Item("介護区分").ToString

            cbo変更後介護区分.Text = dt(0).Item("変更後介護区分").ToString
            cbo認定1.Text = dt(0).Item("認定").ToString
            cbo認定2.Text = dt(0).Item("変更後認定").ToString
            txt介護区分変更日.Text = dt(0).Item("介護区分変更日").ToString
            txt認定有効期間開始.Text = dt(0).Item("認定有効期間開始").ToString
            txt認定有効期間終了.Text = dt(0).Item("認定有効期間終了").ToString
            txt保険給付率.Text = dt(0).Item("保険給付率").ToString
            txt前月までの短期入所利用日数.Text = dt(0).Item("前月までの短期入所利用日数").ToString
        End If
        End Using
    End Sub
End Class
