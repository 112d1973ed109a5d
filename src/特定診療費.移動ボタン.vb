' Relays this form's buttons to its binding navigator: Next and Previous click the navigator's
' move items, the save handler commits the current edit, and the help button opens the help file.
Partial Public Class 特定診療費
    Inherits System.Windows.Forms.Form

    Private Sub cmdNext_Click(sender As System.Object, e As System.EventArgs) Handles cmdNext.Click
        Me.BindingNavigatorMoveNextItem.PerformClick()
    End Sub
    Private Sub cmdPrevious_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrevious.Click
        Me.BindingNavigatorMovePreviousItem.PerformClick()
    End Sub
    Private Sub 特定診療費BindingNavigatorSaveItem_Click_1(sender As System.Object, e As System.EventArgs)
        ' Validate runs first so the focused control's pending value reaches the binding source
        ' before EndEdit commits the row.
        Me.Validate()
        Me.特定診療費BindingSource.EndEdit()
    End Sub
    Private Sub cmdヘルプ_Click(sender As System.Object, e As System.EventArgs) Handles cmdヘルプ.Click
        Try
            Call Help.ShowHelp(Me, Me.helpFileName)
        Catch ex As Exception
            ' Any exception from ShowHelp ends here with this same message.
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub
End Class
