Partial Public Class CSV形式データ保存2
    Inherits System.Windows.Forms.Form

    Private helpFileName As String

#Region " スーパークラスメソッドのオーバーライド "

#Region " 開く前の処理を記述します。 "

#End Region

#Region " 閉じる前の処理を記述します。 "

#End Region

#End Region

#Region " Private メソッド "

#Region " COMのメモリの解放を行います。 "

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

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom Is Nothing Then GoTo ExitProc

            If Not (System.Runtime.InteropServices.Marshal.IsComObject(objCom)) Then GoTo ExitProc

            Dim leftCount As Integer
            ' Calls ReleaseComObject until it reports no references left on the wrapper.
            Do
                leftCount = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            Loop While (leftCount > "0")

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
