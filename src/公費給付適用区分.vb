''' <summary>
''' Public-expense application category for the recipient and month on 利用者登録: 併用 (with the care
''' insurance) or 単独 (public expense alone). 保険優先公費一覧 and 生活保護法介護券 read 実施年月, 整理番号 and
''' opt公費適用区分2 from this form, so it is hidden, not closed, when 保険優先公費一覧 opens.
''' </summary>
Public Class 公費給付適用区分

    Private Sub 公費給付適用区分_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True And 利用者登録.Visible = True Then
            整理番号.Text = 利用者登録.txt整理番号.Text
            実施年月.Text = 利用者登録.cbo実施年月.Text
        End If
    End Sub

    Private Sub btn保険優先公費一覧_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn保険優先公費一覧.Click
        Me.Hide()
        保険優先公費一覧.Show()
    End Sub

End Class
