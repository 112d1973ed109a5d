' Releases COM references held by callers and clears the caller's variable through ByRef.
' MRComObject releases one reference, or all of them when force is True. ComObjectRelease repeats
' the release until the returned count drops, ignoring any exception. Both clear the variable even
' when release fails.
Partial Module 帳票サービス提供証明書17作成

    ''' <summary>COMオブジェクトを、参照を安全に解放</summary>
    ''' <param name="objCom">COMオブジェクト</param>
    ''' <param name="force">TRUE=参照カウントを強制的に0にする。通常はFalse</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        'nullであれば処理をする必要なし
        If objCom Is Nothing Then Exit Sub
        Try
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' FinalReleaseComObject drops the wrapper's count straight to zero, whatever
                    ' its current value.
                    Dim count As Integer = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    ' Removes one reference, so other holders of the same wrapper keep it alive.
                    Dim count As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even when release throws, and the exception still propagates to the caller.
            objCom = Nothing
        End Try

    End Sub

    ''' <summary>
    '''  COMオブジェクトの参照を強制解放する
    ''' </summary>
    ''' <param name="objCom">解放するCOMオブジェクト</param>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            'オブジェクトが COM オブジェクトである場合
            If Not objCom Is Nothing AndAlso _
               System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim ret As Integer
                'アドレスカウントが0になるまで、オブジェクトの参照解除処理を実行
                Do
                    ' Each call returns the remaining count, which drives the loop condition
                    ' below.
                    ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While Not (ret <= "0")
            End If

        Catch ex As Exception
            '終了処理なのでエラーが発生しても何もしない
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
