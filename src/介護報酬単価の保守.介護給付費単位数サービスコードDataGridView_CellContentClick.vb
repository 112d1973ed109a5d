' Handles three events of the form: a cell click in the service-code grid copies that row's first
' five cells, by column position, into the edit text boxes; the help button opens helpFileName;
' the new button hands control to 介護報酬単価の保守保存.新規.
Partial Public Class 介護報酬単価の保守
    Inherits System.Windows.Forms.Form

    Private Sub 介護給付費単位数サービスコードDataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 介護給付費単位数サービスコードDataGridView.CellContentClick
        ' The row comes from the grid's CurrentRow, not from e.RowIndex.
        Dim i As Integer = 介護給付費単位数サービスコードDataGridView.CurrentRow.Index
        Me.txtサービスコード.Text = Me.介護給付費単位数サービスコードDataGridView.Rows(i).Cells(0).Value
        Me.txサービス内容.Text = Me.介護給付費単位数サービスコードDataGridView.Rows(i).Cells(1).Value
        Me.txt算定項目.Text = Me.介護給付費単位数サービスコードDataGridView.Rows(i).Cells(2).Value
        ' The price text is a backslash followed by the cell value.
        Me.txt介護報酬単価.Text = "\" & Me.介護給付費単位数サービスコードDataGridView.Rows(i).Cells(3).Value
        Me.txt算定単位.Text = Me.介護給付費単位数サービスコードDataGridView.Rows(i).Cells(4).Value

    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        '****************************************************************************************
        '開く　ヘルプファイル
        '****************************************************************************************
        Try
            Help.ShowHelp(Me, helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub

    Private Sub cmd新規_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd新規.Click
        介護報酬単価の保守保存.新規()
    End Sub

End Class
