' Builds a user's service provision sheet and its annex as Excel workbooks in the Documents
' folder, then offers to pass them to a print dialog. The service type chosen on 利用者登録 is checked
' first, and each listed facility or care-planning type ends the routine with a notice. After an
' OK/Cancel confirmation, the サービス提供票保存 steps 1 to 3 run in order. Then either the サービス提供票予防給付作成
' or the 帳票サービス提供票作成 routines run, chosen by the public-expense and preventive-benefit options.
' Progress is shown on the status strip and progress bar of 提供サービス_実績フォロー, and both are reset
' afterwards.
Imports System.Data.OleDb

Partial Module 帳票作成


    ''' <summary>
    ''' Reads all its inputs from controls on 利用者登録 and 提供サービス_実績フォロー, so those forms must hold the
    ''' current user and month before this is called.
    ''' </summary>
    Public Sub サービス提供票()
        'データベースへの接続
        Dim strCn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\介護給付費請求業務体験版\介護給付費請求業務_H27FYTrial.mdb"
        Dim Cn As New OleDbConnection(strCn) '実行用コネクション

        Dim ターゲット, 実績入力用画面 As String
        Dim 既存ファイル起動 As Integer

        提供サービス_実績フォロー.ToolStripStatusLabel1.Text = "サービス提供票作成中。しばらくお待ちください。"

        編集.Show()
        編集.Visible = False
        ' 編集 and the print preview form are shown and at once hidden, so they are loaded before
        ' the sheet routines run without appearing on screen.
        frm印刷プレビュー.Show()
        frm印刷プレビュー.Visible = False

        提供サービス_実績フォロー.TabControl1.SelectedIndex = 1

        If 提供サービス_実績フォロー.TabControl1.SelectedIndex = 1 Then
            実績入力用画面 = 利用者登録.cbo介護の種類.Text
            ' Any service type not listed here, including an empty selection, falls through to the
            ' confirmation prompt.
            Select Case 実績入力用画面
                Case "特定施設入居者生活介護"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "居宅介護支援"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "認知症対応型共同生活介護(短期利用以外)"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "認知症対応型共同生活介護(短期利用)"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "地域密着型特定施設入居者生活介護(短期利用以外)", "地域密着型特定施設入居者生活介護(短期利用)"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "地域密着型介護老人福祉施設入所者生活介護"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "介護老人福祉施設"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "介護老人保健施設"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
                Case "介護老人療養施設"
                    MsgBox("サービス提供票適用外のため、作成されません。", , "帳票作成外")
                    Exit Sub
            End Select

            既存ファイル起動 = MsgBox(提供サービス_実績フォロー.氏名.Text & "さんの「サービス提供票」を作成します。" & vbCrLf & _
                               "よろしいですか？", 1 + 64, "帳票作成")

            ' Style 1+64 gives OK and Cancel buttons with an information icon, and MsgBox returns
            ' 1 for OK and 2 for Cancel.
            Select Case 既存ファイル起動

                ' The save steps move the bar to 5, 30, 40 and 60, and the branch below carries it
                ' to 90 or 100.
                Case 1

                    提供サービス_実績フォロー.ToolStripStatusLabel1.Text = "サービス提供票作成中。しばらくお待ちください。"
                    提供サービス_実績フォロー.ToolStripProgressBar1.Visible = True

                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 5

                    サービス提供票保存.サービス提供票1()
                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 30
                    サービス提供票保存.サービス提供票2()
                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 40
                    サービス提供票保存.サービス提供票3()
                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 60

                    ' With no public expense, the preventive choice is read from 利用者登録; otherwise
                    ' it is read from the radio button on 提供サービス_実績フォロー.
                    If 利用者登録.opt公費給付無.Checked = True Then
                        If 利用者登録.rdb予防給付.Checked = True Then
                            サービス提供票予防給付作成.サービス提供票()
                            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 70
                            ' The notice is modal, so the annex step waits until the user presses
                            ' OK.
                            MsgBox("お待たせしました。もう少しで終了します。" & vbCrLf & "「OK」ボタンを押し、お待ちください。", MsgBoxStyle.Information, "ステータス")
                            サービス提供票予防給付作成.サービス提供票別表()
                            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 100
                        Else

                            帳票サービス提供票作成.サービス提供票1()
                            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 70
                            帳票サービス提供票作成.サービス提供票2()
                            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 80
                            帳票サービス提供票作成.サービス提供票3()
                            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 90
                            MsgBox("お待たせしました。もう少しで終了します。" & vbCrLf & "「OK」ボタンを押し、お待ちください。", MsgBoxStyle.Information, "ステータス")
                            帳票サービス提供票作成.サービス提供票別表()
                            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 100
                        End If
                    Else
                        If 提供サービス_実績フォロー.rdb予防給付.Checked = True Then
                            サービス提供票予防給付作成.サービス提供票()
                            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 90
                            MsgBox("お待たせしました。もう少しで終了します。" & vbCrLf & "「OK」ボタンを押し、お待ちください。", MsgBoxStyle.Information, "ステータス")
                            サービス提供票予防給付作成.サービス提供票別表()
                        Else
                            帳票サービス提供票作成.サービス提供票1()
                            帳票サービス提供票作成.サービス提供票2()
                            帳票サービス提供票作成.サービス提供票3()
                            提供サービス_実績フォロー.ToolStripProgressBar1.Value = 90
                            MsgBox("お待たせしました。もう少しで終了します。" & vbCrLf & "「OK」ボタンを押し、お待ちください。", MsgBoxStyle.Information, "ステータス")

                            帳票サービス提供票作成.サービス提供票別表()
                        End If
                    End If

                    提供サービス_実績フォロー.ToolStripStatusLabel1.Text = "ステータス："
                    提供サービス_実績フォロー.ToolStripProgressBar1.Value = 0
                    提供サービス_実績フォロー.ToolStripProgressBar1.Visible = False

                    提供サービス_実績フォロー.TabControl1.SelectedIndex = 6

                    ' After the status strip is reset and tab 6 is selected, control jumps to the
                    ' completion message.
                    GoTo END1
                ' Cancel restores the status label, hides the bar and switches to tab 6 without
                ' building anything.
                Case 2
                    提供サービス_実績フォロー.ToolStripStatusLabel1.Text = "ステータス："
                    提供サービス_実績フォロー.ToolStripProgressBar1.Visible = False
                    提供サービス_実績フォロー.TabControl1.SelectedIndex = 6
                    Exit Sub
            End Select
' Style 36 gives Yes/No buttons with a question icon. For 氏名 A and 実施年月 B, the message names
' サービス提供票(A_B).xlsx and サービス提供票別表(A_B).xlsx in My Documents.
END1:
            提供サービス_実績フォロー.ToolStripProgressBar1.Visible = False
            ターゲット = MsgBox(提供サービス_実績フォロー.氏名.Text & "さんの「サービス提供票」を作成しました。" & vbCrLf & vbCrLf & _
             CreateObject("WScript.Shell").SpecialFolders("MyDocuments") & "\サービス提供票(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx" & vbCrLf & _
            "及び" & vbCrLf & CreateObject("WScript.Shell").SpecialFolders("MyDocuments") & "\サービス提供票別表(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx" & vbCrLf & "に保存してあります。" _
                  & vbCrLf & "引き続き印刷しますか？", 36, "確認")
            Select Case ターゲット

                ' Yes (6) builds the same two paths from the Personal special folder, which is the
                ' Documents folder, and opens プリント枚数1 modally with them.
                Case 6
                    プリント枚数1.印刷ファイル = {System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供票(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx",
                                          System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\サービス提供票別表(" & 提供サービス_実績フォロー.氏名.Text & "_" & 提供サービス_実績フォロー.cbo実施年月.Text & ").xlsx"}
                    プリント枚数1.ShowDialog()
                ' No (7) keeps the saved files and does not print them.
                Case 7
                    Exit Sub
            End Select
        End If
    End Sub

End Module
