' Draws Label1's text as a 32-point bold purple heading over a dark gray shadow while SW is True,
' and otherwise clears the form to its back colour. Each time the heading is painted, Timer1 is
' started, and its ticks write the current long date and time into two status labels.
Partial Public Class 生活保護法介護券
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read by the Paint handler to choose between drawing the heading and clearing the surface.
    ''' </summary>
    Dim SW As Boolean
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''//////////////// 画面描画 ////////////////
    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim WFont As New Font("MS UI Gothic", 32, FontStyle.Bold)
        Dim WBrush As SolidBrush
        Dim BBrush As New SolidBrush(Color.DarkGray)
        Dim TextLine As String

        Timer1.Start()
        TextLine = Label1.Text

        WBrush = New SolidBrush(Color.Purple)
        ' 文字列を描画する
        e.Graphics.DrawString(TextLine, WFont, BBrush, 330, 40)
        e.Graphics.DrawString(TextLine, WFont, WBrush, 326, 36)
        WBrush.Dispose()
        BBrush.Dispose()
        WFont.Dispose()
    End Sub


    Private Sub 生活保護法介護券_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If SW = True Then
            Call 作成(e)
        Else
            ' With SW False the heading is not drawn, and the surface is filled with the form's
            ' back colour instead.
            e.Graphics.Clear(Me.BackColor)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick reads the clock twice, once for the date and once for the time.
        ToolStripStatusLabel2.Text = System.DateTime.Now.ToLongDateString()
        ToolStripStatusLabel3.Text = System.DateTime.Now.ToLongTimeString()
    End Sub
End Class
