' Validates the active control first so its value reaches the binding source, then commits pending
' edits there.
Partial Public Class 特定診療費
    Inherits System.Windows.Forms.Form

    Private Sub 特定診療費1BindingNavigatorSaveItem_Click(sender As System.Object, e As System.EventArgs)
        Me.Validate()
        Me.特定診療費BindingSource.EndEdit()
    End Sub

End Class
