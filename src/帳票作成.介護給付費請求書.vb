Partial Module 帳票作成

    ''' ----------------------------------------------------------------------------------------
    '''        関連処理     : 様式第一保存.様式第一1
    '''                       様式第一保存.様式第一2
    '''                       様式第一保存.様式第一3
    '''                       介護給付費請求書作成.介護給付費請求書
    ''' <summary>
    ''' 処理概要       : 請求書作成処理を行います。
    ''' </summary>
    ''' <returns>なし。</returns>
    ''' <remarks></remarks>
    ''' ----------------------------------------------------------------------------------------
    Public Sub 介護給付費請求書()

        提供サービス_実績フォロー.ToolStripStatusLabel1.Text = "介護給付費請求書作成中。しばらくお待ちください。"
        提供サービス_実績フォロー.ToolStripProgressBar1.Value = 20

        様式第一保存.様式第一1()
        提供サービス_実績フォロー.ToolStripProgressBar1.Value = 30

        様式第一保存.様式第一2()
        提供サービス_実績フォロー.ToolStripProgressBar1.Value = 60

        様式第一保存.様式第一3()
        提供サービス_実績フォロー.ToolStripProgressBar1.Value = 80

        介護給付費請求書作成.介護給付費請求書()
        提供サービス_実績フォロー.ToolStripProgressBar1.Value = 90
        提供サービス_実績フォロー.ToolStripProgressBar1.Visible = False
        提供サービス_実績フォロー.ToolStripStatusLabel1.Text = "ステータス："

        Dim msg As String
        Dim rc As String

        msg = 提供サービス_実績フォロー.氏名.Text & "さんの「介護給付費請求書」を作成しました。" & vbCrLf & vbCrLf
        ' The path is composed here only for display, from the documents folder and the name, as
        ' 介護給付費請求書作成 saves it; nothing here checks that the file exists.
        rc = MsgBox(msg & CreateObject("WScript.Shell").SpecialFolders("MyDocuments") & "\介護給付費請求書(様式第一）(" & 提供サービス_実績フォロー.氏名.Text & ").xlsx" & vbCrLf & "に保存してあります。" & vbCrLf & "引き続き印刷しますか？", vbQuestion + vbYesNo, "確認")

        ' Yesがクリックされたとき
        Select Case rc
            ' Printing is offered only after every sheet has been built, and the count dialog is
            ' modal.
            Case vbYes
                プリント枚数1.印刷ファイル = {Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\介護給付費請求書(様式第一）(" & 提供サービス_実績フォロー.氏名.Text & ")" & ".xlsx"}
                プリント枚数1.ShowDialog()
            ' Declining just ends; the saved workbook stays.
            Case vbNo
                Exit Sub
        End Select
    End Sub


End Module
