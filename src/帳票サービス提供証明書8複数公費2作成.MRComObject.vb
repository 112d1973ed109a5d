' Releases COM wrappers that the caller holds and then clears the caller's variable through ByRef.
' MRComObject drops one reference, or all of them when force is set. ComObjectRelease keeps
' releasing until the returned count reaches zero, and it ignores errors.
Partial Module 帳票サービス提供証明書8複数公費2作成

#Region "Com解放"
    '-------------------------------------------------------------------------------
    '機能:COMオブジェクトを解放する
    '-------------------------------------------------------------------------------
    '引数:
    ' ByRef objCom : COMオブジェクト
    '戻り値:
    ' なし
    '-------------------------------------------------------------------------------
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        ' If the object is Nothing, the sub exits before the Try, so the variable is left
        ' untouched.
        If objCom Is Nothing Then Exit Sub
        Try
            ' A non-COM object is not released, but Finally still sets it to Nothing.
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    Call System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    Call System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    '機能:COMオブジェクトを解放する
    '-------------------------------------------------------------------------------
    '引数:
    ' ByRef objCom : COMオブジェクト
    '戻り値:
    ' なし
    '-------------------------------------------------------------------------------
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim lngRet As Integer

            If Not objCom Is Nothing AndAlso _
                System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Do
                    ' ReleaseComObject returns the remaining reference count, so a count of 3
                    ' takes three passes to reach 0.
                    lngRet = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While lngRet > "0"
            End If

        Catch
        Finally
            ' This runs whether or not release failed, because the empty Catch swallows any
            ' exception.
            objCom = Nothing
        End Try
    End Sub
#End Region

End Module
