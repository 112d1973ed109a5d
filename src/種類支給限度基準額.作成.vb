' Draws the label's text in large bold italic with a drop shadow, painting a dark gray copy and
' then a purple copy 4 pixels up and left of it.
Partial Public Class 種類支給限度基準額
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label

#Region " 作成 "
    Private Sub 作成(ByVal e As PaintEventArgs)

        Dim drawFont As Font = New Font("MS UI Gothic", 30, FontStyle.Italic Or FontStyle.Bold)
        Dim aBrush As SolidBrush
        Dim Str As String
        Dim bBrush As SolidBrush = New SolidBrush(System.Drawing.Color.DarkGray)
        '文字列代入
        Str = Label1.Text
        aBrush = New SolidBrush(System.Drawing.Color.Purple)
        ' The shadow must be drawn first so the purple text at (56, 36) covers it; in the other
        ' order the gray would cover the purple.
        e.Graphics.DrawString(Str, drawFont, bBrush, 60, 40)
        e.Graphics.DrawString(Str, drawFont, aBrush, 56, 36)
        ' A new font and two brushes are created on every call, so each is disposed once drawing
        ' ends.
        aBrush.Dispose()
        bBrush.Dispose()
        drawFont.Dispose()

    End Sub
#End Region

End Class
