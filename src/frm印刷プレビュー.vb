''' <summary>
''' Print preview window. 帳票作成.サービス提供票 only loads it, hidden (Show, then Visible = False), beside 編集.
''' </summary>
Public Class frm印刷プレビュー

End Class
