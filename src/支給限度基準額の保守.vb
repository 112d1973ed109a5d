''' <summary>
''' Maintains 区分支給限度基準額 (the monthly limit per care level and the limit for 外部サービス利用型), opened
''' from 介護保険制度改訂に伴う保守.
''' </summary>
Public Class 支給限度基準額の保守

    Private Sub 支給限度基準額の保守_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.区分支給限度基準額TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.区分支給限度基準額)
    End Sub

    Private Sub cmd更新_Click(sender As Object, e As EventArgs) Handles cmd更新.Click
        Try
            Me.Validate()
            Me.区分支給限度基準額BindingSource.EndEdit()
            Me.区分支給限度基準額TableAdapter.Update(Me.介護給付費請求業務_H27FYTrialDataSet.区分支給限度基準額)
            MsgBox("更新しました。")
        Catch ex As Exception
            MsgBox("更新が失敗しました" & vbCrLf & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub cmd閉じる_Click(sender As Object, e As EventArgs) Handles cmd閉じる.Click
        Me.Close()
    End Sub

End Class
