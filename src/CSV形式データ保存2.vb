' Copies 整理番号, 実施年月 and 氏名 from 提供サービス_実績フォロー, runs each 総合事業 saver's 新規保存 and then its 更新保存 in a
' fixed sequence, and then fills five tables of one typed dataset. The 住所地特例 pair runs only when
' 利用者登録 has its option checked, so the current state of two other forms shapes each load. Two
' helpers release COM objects through Marshal and then clear the caller's reference.
Partial Public Class CSV形式データ保存2
    Inherits System.Windows.Forms.Form

    Private helpFileName As String

#Region " スーパークラスメソッドのオーバーライド "

#Region " 開く前の処理を記述します。 "

    ''' <summary>
    ''' 表示中の利用者・実施年月の総合事業のCSV形式データを作成し、各テーブルを読み込みます。
    ''' </summary>
    Private Sub CSV形式データ保存2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        整理番号.Text = 提供サービス_実績フォロー.txt整理番号.Text
        実施年月.Text = 提供サービス_実績フォロー.cbo実施年月.Text
        氏名.Text = 提供サービス_実績フォロー.氏名.Text

        'CSV形式データの作成(介護予防・日常生活支援総合事業)
        介護予防_日常生活総合事業費請求書情報保存.新規保存()
        介護予防_日常生活総合事業費請求書情報保存.更新保存()
        新規保存_更新保存.新規保存()
        新規保存_更新保存.更新保存()
        介護予防_日常生活支援総合事業明細情報保存.新規保存()
        介護予防_日常生活支援総合事業明細情報保存.更新保存()
        ' This option belongs to the 利用者登録 form, not this one. Unchecking it there skips only the
        ' 住所地特例 pair, and the saves before and after it still run.
        If 利用者登録.opt住所地特例対象者.Checked Then
            介護予防_日常生活支援総合事業_住所地特例明細書保存.新規保存()
            介護予防_日常生活支援総合事業_住所地特例明細書保存.更新保存()
        End If
        介護予防_日常生活支援総合事業_介護予防ケアマネジメント_集計情報保存.新規保存()
        介護予防_日常生活支援総合事業_介護予防ケアマネジメント_集計情報保存.更新保存()

        ' The fills come after every save, so each table is read as it stands once all the saving
        ' has returned.
        Me.介護予防日常生活支援総合事業請求書情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業請求書情報)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter.Fill(Me.介護給付費請求業務_H27FYTrialDataSet.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報)
    End Sub

#End Region

#Region " 閉じる前の処理を記述します。 "

    Private Sub cmd閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd閉じる.Click
        Me.Close()
    End Sub

#End Region

#End Region

#Region " Private メソッド "

#Region " COMのメモリの解放を行います。 "

    ''' <summary>
    ''' T is limited to reference types so that the ByRef argument can be set to Nothing. There is
    ''' no Catch, so an exception from a release still passes through the Finally, which clears the
    ''' variable, and then reaches the caller.
    ''' </summary>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Try
            If objCom Is Nothing Then
                Exit Sub
            End If
            If Runtime.InteropServices.Marshal.IsComObject(objCom) = False Then
                Exit Sub
            End If

            ' FinalReleaseComObject drops the runtime wrapper's count to zero in one call, while
            ' ReleaseComObject drops it by one.
            If force Then
                Dim i As Integer
                i = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)

            Else
                Dim i As Integer
                i = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            End If
        Finally
            ' Finally runs even on the early exits, so the caller's variable is always cleared,
            ' also for non-COM objects and when a release throws.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Takes any Object and releases until the count reaches zero. The empty Catch swallows every
    ''' exception, so the caller sees nothing when a release fails.
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom Is Nothing Then GoTo ExitProc

            If Not (System.Runtime.InteropServices.Marshal.IsComObject(objCom)) Then GoTo ExitProc

            Dim leftCount As Integer
            ' Calls ReleaseComObject until it reports no references left on the wrapper.
            Do
                ' The loop test compares the Integer with the string "0", which Visual Basic
                ' converts to a number, so the loop ends as soon as a call returns 0.
                leftCount = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            Loop While (leftCount > "0")

' Both GoTo exits land here at the end of the Try, so they leave it normally and the Finally still
' clears the reference.
ExitProc:
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

#End Region

#Region " ヘルプ "

    Private Sub cmdヘルプ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdヘルプ.Click
        Try
            ' Every exception here, not only a missing file, shows the not-found message.
            Help.ShowHelp(Me, helpFileName)
        Catch ex As Exception
            MessageBox.Show("ヘルプファイルが見つかりません")
        End Try
    End Sub

#End Region

#End Region

End Class
