' Shows a maintenance form for care-fee unit prices. When SW is True, the Paint handler draws
' Label1's text as a large purple title with a gray drop shadow; otherwise it clears the form to
' its background colour. The delete button asks for confirmation twice, then removes every row of
' 介護給付費単位数サービスコード whose code matches the text box. The back button closes the form and shows the
' maintenance menu.
Imports System.Data.OleDb
Partial Public Class 介護報酬単価の保守
    Inherits System.Windows.Forms.Form

    Private Sub 介護報酬単価の保守_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        '-------------------------------------
        'タイトルの文字列のドロップシャドウ'
        '-------------------------------------
        If SW = True Then
            Call 作成(e)
        Else
            e.Graphics.Clear(BackColor)
        End If
    End Sub

    Private Sub 作成(ByVal e As System.Windows.Forms.PaintEventArgs)
        '見出しのタイトル。フォント名,サイズ,スタイル（太字,,斜体,,下線,,取消線,通常の組み合わせ)を設定
        Dim f As New Font("MS UI Gothic", 30, FontStyle.Bold Or FontStyle.Italic)
        'ブラシの作成
        Dim shadowBrush As New SolidBrush(Color.DarkGray)
        'タイトル名をセット
        Dim s As String = Me.Label1.Text
        Dim brush As New SolidBrush(Color.Purple)
        '文字列の描画
        '影をつける
        e.Graphics.DrawString(s, f, shadowBrush, 20, 25)
        ' The shadow is drawn first, at (20,25), and the purple text is drawn 4 pixels up and left
        ' over it, so the text stays on top.
        e.Graphics.DrawString(s, f, brush, 16, 21)
        ' The font and brushes are created on every paint, so each one is disposed here.
        f.Dispose()
        shadowBrush.Dispose()
        brush.Dispose()
    End Sub

    Private Sub cmd戻る_Click(sender As Object, e As EventArgs) Handles cmd戻る.Click
        Me.Close()
        '保守メニュー表示
        介護保険制度改訂に伴う保守.Show()

    End Sub

    Private Sub cmd削除_Click(sender As Object, e As EventArgs) Handles cmd削除.Click
        Dim result As DialogResult = MessageBox.Show("表示中のデータを削除します。" + vbCrLf + "削除したら元に戻りません。" + vbCrLf + "よろしいですか？", "介護報酬単価の保守", MessageBoxButtons.YesNo)
        If result = DialogResult.Yes Then
            Dim result1 As DialogResult = MessageBox.Show("本当に削除してよろしいですね？", "介護報酬単価の保守", MessageBoxButtons.YesNo)
            If result1 = DialogResult.Yes Then
                Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYDB.mdb")
                    Try
                        Dim cmd As OleDbCommand = cn.CreateCommand()
                        cn.Open()
                        cmd.CommandText = "DELETE FROM 介護給付費単位数サービスコード WHERE サービスコード = ?"
                        ' OleDb binds ? placeholders by position, so this single value fills the
                        ' one ? and the parameter name is not used.
                        cmd.Parameters.AddWithValue("サービスコード", Me.txtサービスコード.Text)
                        ' If no row matches, no row is deleted, and the success message still
                        ' follows.
                        cmd.ExecuteNonQuery()
                        MsgBox("削除しました。")
                        Me.Refresh()
                    Catch ex As Exception
                        ' Any failure while opening or executing lands here. The Using block still
                        ' closes the connection.
                        MsgBox("更新が失敗しました" + vbCrLf + vbCrLf + ex.Message)
                    End Try
                End Using
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub cboサービス種類_Click(sender As Object, e As EventArgs) Handles cboサービス種類.Click
        ' The message appears only when none of the four benefit-type radio buttons is checked.
        If rdb介護給付.Checked = False And rdb予防給付.Checked = False And rdb地域密着型.Checked = False And rdb日常生活支援総合事業.Checked = False Then
            MsgBox("「予防給付」、「介護給付」、「地域密着型」又は「介護予防・日常生活支援総合事業」の何れかを選んでください。")
            Exit Sub
        End If
    End Sub
End Class
