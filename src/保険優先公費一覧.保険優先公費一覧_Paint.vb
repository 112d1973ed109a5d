' Repaints the form on each Paint event, either drawing through 作成 or blanking it.
Partial Public Class 保険優先公費一覧
    Inherits System.Windows.Forms.Form

   Private Sub 保険優先公費一覧_Paint(sender As System.Object, e As PaintEventArgs) Handles Me.Paint
      If SW Then
         作成(e)
      Else
         ' Otherwise the surface is wiped to the form's background color, so nothing is drawn.
         e.Graphics.Clear(Me.BackColor)
      End If
   End Sub

End Class
