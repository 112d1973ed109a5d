''' <summary>
''' A menu form whose buttons call Show on the 利用者登録, 帳票抽出 and 介護保険制度改訂に伴う保守 forms, and whose 終了
''' button ends the whole application with Application.Exit.
''' </summary>
Public Class LoginSeikyu

    Private Sub cmd利用者登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd利用者登録.Click
        利用者登録.Show()
    End Sub

    Private Sub cmd帳票抽出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd帳票抽出.Click
        帳票抽出.Show()
    End Sub

    Private Sub cmd介護保険制度改訂に伴う保守_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd介護保険制度改訂に伴う保守.Click
        介護保険制度改訂に伴う保守.Show()
    End Sub

    Private Sub cmd終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd終了.Click
        Application.Exit()
    End Sub
End Class
