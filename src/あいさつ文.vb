''' <summary>
''' あいさつ文 : メール本文の先頭に入れるあいさつ文を編集します(CSVファイル送信のあいさつ文ボタン)。
''' </summary>
Public Class あいさつ文

    ''' <summary>
    ''' cmd挿入_Click : あいさつ文をCSVファイル送信のメール本文の先頭に挿入し、閉じます。
    ''' </summary>
    Private Sub cmd挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd挿入.Click
        ' The two vbCrLf pairs leave one blank line between the greeting and the earlier body, and
        ' an empty greeting still adds both line breaks at the top.
        CSVファイル送信.メッセージ.Text = txtあいさつ文.Text & vbCrLf & vbCrLf & CSVファイル送信.メッセージ.Text
        Me.Close()
    End Sub

    Private Sub cmd閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click
        Me.Close()
    End Sub

End Class
