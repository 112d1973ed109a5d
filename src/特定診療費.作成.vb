' Paints Label1's text as a large purple heading with a dark gray shadow while SW is True, and
' clears the form otherwise; the save button validates the controls and commits pending edits to
' the binding source.
Partial Public Class 特定診療費
    Inherits System.Windows.Forms.Form

    Private Sub 特定診療費_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If SW = True Then
            Call 作成(e)
        Else
            e.Graphics.Clear(Me.BackColor())
        End If
    End Sub

    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim fname As New Font("MS UI Gothic", 28, FontStyle.Bold)
        Dim stCol1 As String
        Dim RCol As New SolidBrush(Color.DarkGray)

        stCol1 = Label1.Text

        Dim ColorBrush1 As New SolidBrush(Color.Purple)

        ' The gray copy goes first, 4 pixels right and down, so the purple text drawn over it
        ' shows it as a shadow.
        e.Graphics.DrawString(stCol1, fname, RCol, 310, 30)
        e.Graphics.DrawString(stCol1, fname, ColorBrush1, 306, 26)
        ColorBrush1.Dispose()
        RCol.Dispose()
        fname.Dispose()
    End Sub

    Private Sub 特定診療費BindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 特定診療費BindingNavigatorSaveItem.Click
        Me.Validate()
        Me.特定診療費BindingSource.EndEdit()
    End Sub

End Class
