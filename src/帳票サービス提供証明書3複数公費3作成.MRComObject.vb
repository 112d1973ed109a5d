''' <summary>
''' Releases COM wrappers held in a caller's variable and then sets that variable to Nothing,
''' releasing either once or until nothing is left.
''' </summary>
Module 帳票サービス提供証明書3複数公費3作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        Dim r As Integer = 0

        If objCom Is Nothing Then Exit Sub
        Try
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' With force, FinalReleaseComObject drops the wrapper's count to zero at once;
                ' otherwise one reference is released.
                If force Then
                    r = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    r = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even if the release throws, so the caller's variable is still cleared.
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim iRC As Integer
        Try
            If objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' Releases repeatedly until the returned remaining count reaches zero.
                Do
                    iRC = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until iRC <= "0"
            End If

        Catch
        Finally
            objCom = Nothing

        End Try
    End Sub

End Module
