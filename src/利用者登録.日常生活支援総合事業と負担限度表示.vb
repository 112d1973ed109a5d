' When the 日常生活支援総合事業 option is clicked, cbo介護の種類 is bound to one column of the 介護の種類 table, and
' both care-level combo boxes are reset to three fixed entries. A separate button opens the
' 特定入所者介護サービス費 form.
Imports System.Data.OleDb   'OleDb用の名前空間

Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    Private Sub opt日常生活支援総合事業_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt日常生活支援総合事業.Click

        'データベースへ接続
        Dim con As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb")

        ' Only the database query depends on the checked state; the two care-level lists below are
        ' reset on every click.
        If opt日常生活支援総合事業.Checked = True Then      '日常生活支援総合事業.Checkedがtrueの場合

            'データベースへ接続(日常生活支援総合事業用)
            Dim adp As New OleDbDataAdapter("SELECT 介護予防日常生活支援事業 FROM 介護の種類", con)
            Dim dtb As New DataTable
            ' Fill opens and closes the connection itself, so con is never opened here.
            adp.Fill(dtb)

            cbo介護の種類.DataSource = dtb                                 'cbo介護の種類にdtbを指定
            cbo介護の種類.DisplayMember = "介護予防日常生活支援事業"       'cbo介護の種類にDBの値を表示
            ' Display and value use the same column, so SelectedValue equals the shown text.
            cbo介護の種類.ValueMember = "介護予防日常生活支援事業"         'cbo介護の種類にDBから返される(hidden)を設定
        End If

        ' Clearing first stops repeated clicks from adding duplicate entries.
        cbo介護区分.Items.Clear()                      'cbo介護区分の項目をクリア
        cbo介護区分.Items.Add("事業対象者")            'cbo介護区分に「事業対象者」を追加
        cbo介護区分.Items.Add("要支援1")              'cbo介護区分に「要支援１」を追加
        cbo介護区分.Items.Add("要支援2")              'cbo介護区分に「要支援２」を追加

        cbo変更後介護区分.Items.Clear()               'cbo変更後介護区分の項目をクリア
        cbo変更後介護区分.Items.Add("事業対象者")     'cbo変更後介護区分に「事業対象者」を追加
        cbo変更後介護区分.Items.Add("要支援1")       'cbo変更後介護区分に「要支援１」を追加
        cbo変更後介護区分.Items.Add("要支援2")       'cbo変更後介護区分に「要支援２」を追加

    End Sub


    ''' <summary>
    ''' Show is non-modal, so this form stays usable while the other is open.
    ''' </summary>
    Private Sub cmd負担限度表示_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd負担限度表示.Click
        '負担限度額認定　利用者負担段階フォームを表示
        特定入所者介護サービス費.Show()

    End Sub
End Class
