' On each repaint, draws Label1's text in bold italic purple over a dark gray shadow when SW is
' True, and otherwise clears the form to its back color.
Partial Public Class CSV形式データ保存1
    Inherits System.Windows.Forms.Form

    Private Sub 介護保険制度改訂に伴う保守_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If SW = True Then
            '処理
            作成(e)
        Else
            e.Graphics.Clear(Me.BackColor)
        End If
    End Sub

    Private Sub 作成(e As PaintEventArgs)
        Dim gp_font As Font = New Font("MS UI Gothic", 30, FontStyle.Bold Or FontStyle.Italic)
        Dim gp_brush As SolidBrush
        Dim W_TEXT As String

        Dim g_Brush1 As New SolidBrush(Color.DarkGray)
        W_TEXT = Label1.Text
        gp_brush = New SolidBrush(Color.Purple)
        ' The gray copy is drawn first at (320, 50), so the purple copy drawn next at (316, 46)
        ' covers it and leaves a shadow 4 pixels right and down.
        e.Graphics.DrawString(W_TEXT, gp_font, g_Brush1, 320, 50)
        e.Graphics.DrawString(W_TEXT, gp_font, gp_brush, 316, 46)
        gp_brush.Dispose()
        g_Brush1.Dispose()
        gp_font.Dispose()
    End Sub

End Class
