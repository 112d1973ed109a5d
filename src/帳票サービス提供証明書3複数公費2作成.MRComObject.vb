' Releases the references that .NET wrappers hold on COM objects, either once, fully, or by
' looping until the count reaches zero. Both methods set the caller's variable to Nothing through
' ByRef afterwards.
Partial Module 帳票サービス提供証明書3複数公費2作成
#Region "アンマネージリソースの解放"
    '*********************************************************************
    '* 機能   : アンマネージリソースの解放                               *
    '*         保留中の Runtime Callable Wrapper によるアンマネージ COM *
    '*         オブジェクトの参照を解放します。                          *
    '* 戻り値 :                                                          *
    '*                                                                   *
    '* 備考   :                                                          *
    '*********************************************************************
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        Dim cnt As Integer
        ' インスタンスがない場合は抜ける
        If objCom Is Nothing Then
            Return
        End If

        Try
            ' Objects that are not COM wrappers are left alone here, but the caller's variable is
            ' still cleared by the Finally block.
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' FinalReleaseComObject brings the wrapper's reference count straight to zero
                    ' in one call.
                    cnt = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    ' ReleaseComObject drops the count by one and returns the new value. For
                    ' example, a wrapper counted twice returns 1 and stays alive.
                    cnt = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' There is no Catch, so a failed release still clears the variable and the exception
            ' then passes on to the caller.
            objCom = Nothing
        End Try
    End Sub

    '*********************************************************************
    '* 機能   : アンマネージリソースの解放                               *
    '*         保留中の Runtime Callable Wrapper によるアンマネージ COM *
    '*         オブジェクトの参照を解放します。                          *
    '*         rtn = 0 時のみです。                                      *
    '*                                                                   *
    '* 戻り値 :                                                          *
    '*                                                                   *
    '* 備考   : release を参照カウントが０になるまで繰り返します        *
    '*                                                                   *
    '*********************************************************************
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim rtn As Integer

        ' Unlike MRComObject, the empty Catch swallows any release error, and Finally still clears
        ' the variable.
        Try
            If Not objCom Is Nothing Then
                If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                    ' Each pass releases one reference. A count of 3 takes three calls, which
                    ' return 2, 1 and then 0 to end the loop.
                    Do
                        rtn = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                    Loop While rtn > "0"
                End If
            End If
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub
#End Region
End Module
