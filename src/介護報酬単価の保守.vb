' Maintains care-fee unit prices through a form that, on opening, loads every row of the 訪問介護
' table from a Jet OLE DB database file into a grid and sets up the help file. Four radio-button
' Click handlers each clear the service-type combo box and refill it with a fixed list for one
' benefit category. The 介護給付 and 予防給付 CheckedChanged handlers open that combo's drop-down.
' Pressing Enter in the unit-price box, or leaving it, hands control to cmd更新追加_Click.
Imports System.Data.OleDb

Partial Public Class 介護報酬単価の保守
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged fires both when this button becomes checked and when it becomes unchecked, so
    ''' switching between the two benefit buttons opens the drop-down from either handler.
    ''' </summary>
    Private Sub rdo介護給付_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb介護給付.CheckedChanged
        cboサービス種類.DroppedDown = True
    End Sub

    Private Sub rdo予防給付_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb予防給付.CheckedChanged
        cboサービス種類.DroppedDown = True
    End Sub


    '-------------------------------------------------------------------------------
    'キー入力されたときの処理
    '-------------------------------------------------------------------------------
    Private Sub txt介護報酬単価_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt介護報酬単価.KeyDown
        ' Only the Enter key is acted on; every other key falls through with no effect.
        Select Case e.KeyCode
            Case Keys.Enter
                ' The KeyEventArgs is passed on unchanged as the button handler's EventArgs
                ' parameter.
                cmd更新追加_Click(sender, e)

        End Select
    End Sub

    '-------------------------------------------------------------------------------
    'フォーカスが移動されたときの処理
    '-------------------------------------------------------------------------------
    Private Sub txt介護報酬単価_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt介護報酬単価.Leave
        ' Leaving the box runs the same update/add path as pressing Enter, so the entered price is
        ' processed without a separate button click.
        cmd更新追加_Click(sender, e)

    End Sub

    Private Sub 介護報酬単価の保守_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SW = True
        Me.Refresh()

        HelpProvider1.HelpNamespace = helpFileName

        ' The connection is never opened explicitly; Fill opens it for the query and closes it
        ' again because it starts out closed.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費単位数等サービスコード_H27FYRev.mdb")
        ' The query reads every column and row of the 訪問介護 table, whichever benefit category or
        ' service type is chosen on the form.
        Dim sql As String = "SELECT * FROM 訪問介護 "
        Dim dbAdapter As New OleDb.OleDbDataAdapter(sql, cn)

        Dim dT As New System.Data.DataTable
        dbAdapter.Fill(dT)

        '各コントロールにデータを表示します
        '-----------------------------------------------
        Me.介護給付費単位数サービスコードDataGridView.DataSource = dT

        ' This assignment comes after the helpFileName assignment above, so this path is the help
        ' namespace in effect once loading finishes.
        HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"

        '表示スタイル
        HelpProvider1.SetShowHelp(Me, True)

    End Sub

    Private Sub rdb地域密着型_Click(sender As Object, e As EventArgs) Handles rdb地域密着型.Click
        ' Clearing first stops repeated clicks from appending this list to the previous category's
        ' items; the Add order below sets each item's display order and index.
        cboサービス種類.Items.Clear()

        cboサービス種類.Items.Add("定期巡回・随時対応型訪問介護 訪問看護")
        cboサービス種類.Items.Add("夜間対応型訪問介護")
        cboサービス種類.Items.Add("認知症対応型通所介護")
        cboサービス種類.Items.Add("小規模多機能型居宅介護(短期利用以外)")
        cboサービス種類.Items.Add("小規模多機能型居宅介護(短期利用)")
        cboサービス種類.Items.Add("認知症対応型共同生活介護(短期利用以外)")
        cboサービス種類.Items.Add("認知症対応型共同生活介護(短期利用)")
        cboサービス種類.Items.Add("地域密着型特定施設入居者生活介護(短期利用以外)")
        cboサービス種類.Items.Add("地域密着型特定施設入居者生活介護(短期利用)")
        cboサービス種類.Items.Add("地域密着型介護老人福祉施設入所者生活介護")
        cboサービス種類.Items.Add("複合型サービス(短期利用以外)")
        cboサービス種類.Items.Add("複合型サービス(短期利用)")
        cboサービス種類.Items.Add("地域密着型通所介護")
        cboサービス種類.Items.Add("介護予防小規模多機能型居宅介護(短期利用以外)")
        cboサービス種類.Items.Add("介護予防小規模多機能型居宅介護(短期利用)")
        cboサービス種類.Items.Add("介護予防認知症対応型共同生活介護(短期利用以外)")
        cboサービス種類.Items.Add("介護予防認知症対応型共同生活介護(短期利用)")
        cboサービス種類.Items.Add("介護予防福祉用具貸与")
        cboサービス種類.Items.Add("特定入所者介護(地域密着型)")

    End Sub

    Private Sub rdb介護給付_Click(sender As Object, e As EventArgs) Handles rdb介護給付.Click

        ' Cleared before refilling, so only the 介護給付 services remain listed, in the order added.
        cboサービス種類.Items.Clear()

        cboサービス種類.Items.Add("訪問介護")
        cboサービス種類.Items.Add("訪問入浴介護")
        cboサービス種類.Items.Add("訪問看護")
        cboサービス種類.Items.Add("訪問リハビリテーション")
        cboサービス種類.Items.Add("居宅療養管理指導")
        cboサービス種類.Items.Add("通所介護")
        cboサービス種類.Items.Add("通所リハビリテーション")
        cboサービス種類.Items.Add("短期入所生活介護")
        cboサービス種類.Items.Add("短期入所療養介護(介護老人保健施設)")
        cboサービス種類.Items.Add("短期入所療養介護(医療施設等)")
        cboサービス種類.Items.Add("特定施設入居者生活介護(短期利用以外)")
        cboサービス種類.Items.Add("特定施設入居者生活介護(短期利用)")
        cboサービス種類.Items.Add("福祉用具貸与")
        cboサービス種類.Items.Add("居宅介護支援")
        cboサービス種類.Items.Add("介護老人福祉施設")
        cboサービス種類.Items.Add("介護老人保健施設")
        cboサービス種類.Items.Add("介護老人療養施設")
        cboサービス種類.Items.Add("特定入所者介護")

    End Sub

    Private Sub rdb予防給付_Click(sender As Object, e As EventArgs) Handles rdb予防給付.Click
        ' Cleared before refilling, so only the 予防給付 services remain listed, in the order added.
        cboサービス種類.Items.Clear()

        cboサービス種類.Items.Add("介護予防訪問介護")
        cboサービス種類.Items.Add("介護予防訪問入浴介護")
        cboサービス種類.Items.Add("介護予防訪問看護")
        cboサービス種類.Items.Add("介護予防訪問リハビリテーション")
        cboサービス種類.Items.Add("介護予防居宅療養管理指導")
        cboサービス種類.Items.Add("介護予防通所介護")
        cboサービス種類.Items.Add("介護予防通所リハビリテーション")
        cboサービス種類.Items.Add("介護予防短期入所生活介護")
        cboサービス種類.Items.Add("介護予防短期入所療養介護(介護老人保健施設)")
        cboサービス種類.Items.Add("介護予防短期入所療養介護(医療施設等)")
        cboサービス種類.Items.Add("介護予防福祉用具貸与")
        cboサービス種類.Items.Add("介護予防支援")
        cboサービス種類.Items.Add("介護予防特定施設入居者生活介護")
        cboサービス種類.Items.Add("特定入所者介護予防")

    End Sub

    Private Sub rdb日常生活支援総合事業_Click(sender As Object, e As EventArgs) Handles rdb日常生活支援総合事業.Click
        ' Cleared before refilling, so only the comprehensive-support services remain listed, in
        ' the order added.
        cboサービス種類.Items.Clear()

        cboサービス種類.Items.Add("訪問型サービス(みなし)")
        cboサービス種類.Items.Add("訪問型サービス(独自)")
        cboサービス種類.Items.Add("訪問型サービス(独自／定率)")
        cboサービス種類.Items.Add("訪問型サービス(独自／定額)")
        cboサービス種類.Items.Add("通所型サービス(みなし)")
        cboサービス種類.Items.Add("通所型サービス(独自)")
        cboサービス種類.Items.Add("通所型サービス(独自／定率)")
        cboサービス種類.Items.Add("通所型サービス(独自／定額)")
        cboサービス種類.Items.Add("その他の生活支援サービス(配食／定率)")
        cboサービス種類.Items.Add("その他の生活支援サービス(配食／定額)")
        cboサービス種類.Items.Add("その他の生活支援サービス(見守り／定率)")
        cboサービス種類.Items.Add("その他の生活支援サービス(見守り／定額)")
        cboサービス種類.Items.Add("その他の生活支援サービス(その他／定率)")
        cboサービス種類.Items.Add("その他の生活支援サービス(その他／定額)")
        cboサービス種類.Items.Add("介護予防ケアマネージメント")
    End Sub

End Class
