''' <summary>
''' A menu form: Load sets SW and forces a repaint, after which each Paint draws Label1's text as a
''' shadowed title. Before that, Paint only clears the form. Five buttons each open another form
''' with Show, and the sixth closes this one.
''' </summary>
Public Class 介護保険制度改訂に伴う保守
    Private SW As Boolean
    Private Sub 介護保険制度改訂に伴う保守_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If SW = True Then
            作成(e)
        Else
            e.Graphics.Clear(Me.BackColor)
        End If
    End Sub

    ''' <summary>
    ''' Draws the text twice in 30pt bold italic: dark gray at (60,50), then purple at (56,46), so
    ''' the gray copy sits 4 pixels right and below as a shadow.
    ''' </summary>
    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim f As New System.Drawing.Font("MS UI Gothic", 30, _
                    FontStyle.Bold Or FontStyle.Italic)
        Dim b1, b2 As System.Drawing.Brush
        Dim s As String
        b1 = New System.Drawing.SolidBrush(System.Drawing.Color.DarkGray)
        s = Label1.Text
        b2 = New System.Drawing.SolidBrush(System.Drawing.Color.Purple)
        e.Graphics.DrawString(s, f, b1, 60, 50)
        ' Drawn second so the purple text covers the gray one.
        e.Graphics.DrawString(s, f, b2, 56, 46)
        ' The brushes and font are created on every paint, so they are disposed here each time.
        b2.Dispose()
        b1.Dispose()
        f.Dispose()
    End Sub

    Private Sub 介護保険制度改訂に伴う保守_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SW = True
        ' Refresh repaints at once, so the title appears now that SW is True.
        Me.Refresh()
    End Sub

    Private Sub cmdサービス提供事業者_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdサービス提供事業者.Click
        ' Show opens the form without blocking, so this menu stays usable.
        F_事業者登録.Show()
    End Sub

    Private Sub cmd種類支給限度基準額のの保守_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd種類支給限度基準額のの保守.Click
        種類支給限度基準額.Show()
    End Sub

    Private Sub cmd介護報酬単価の保守_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd介護報酬単価の保守.Click
        介護報酬単価の保守.Show()
    End Sub

    Private Sub cmd級地区分単価の保守_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd級地区分単価の保守.Click
        級地区分単位数単価の保守.Show()
    End Sub

    Private Sub cmd支給限度機銃額の保守_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd支給限度基準額の保守.Click
        支給限度基準額の保守.Show()
    End Sub

    Private Sub cmdメインメニュへ戻る_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdメインメニュへ戻る.Click
        Me.Close()
    End Sub
End Class
