Partial Public Class 種類支給限度基準額
    Inherits System.Windows.Forms.Form

    ' Set by Load; until then Paint only clears the form (as in 介護保険制度改訂に伴う保守).
    Private SW As Boolean

    Private Sub 種類支給限度基準額_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If SW = True Then
            作成(e)
        Else
            e.Graphics.Clear(Me.BackColor)
        End If
    End Sub

End Class
