' Releases COM wrappers and sets the caller's variable to Nothing in Finally, so the variable is
' cleared even if the release throws. MRComObject releases once, or fully when force is set, while
' ComObjectRelease repeats the release until nothing is left.
Partial Module 帳票サービス提供証明書18複数公費2作成
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim rtn As Integer

        If objCom Is Nothing Then
            Return
        End If
        Try

            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' FinalReleaseComObject drops the reference count straight to zero.
                    rtn = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    rtn = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If

        Finally
            objCom = Nothing
        End Try
        Return
    End Sub
    'COMオブジェクト解放処理(T 型からは呼べない。object でうける)
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim rtn As Integer

        Try
            If objCom Is Nothing OrElse System.Runtime.InteropServices.Marshal.IsComObject(objCom) = False Then
                rtn = 0
            Else
                rtn = 1
            End If

            ' rtn is 1 only for a live COM object.
            If rtn Then
                ' Repeats until the returned count reaches zero, so every reference is released.
                Do
                    rtn = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until rtn <= "0"
            End If

        Catch
        Finally
            objCom = Nothing
        End Try
        Return
    End Sub
End Module
