' Releases COM runtime wrappers and always sets the caller's variable to Nothing, either dropping
' one reference, all references when forced, or looping until none remain.
Partial Module 帳票サービス提供証明書18作成

    Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim lRet As Integer

        If objCom Is Nothing Then Exit Sub
        Try

            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' Drops every reference on the wrapper at once.
                    lRet =
                    Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    lRet =
                    Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try

    End Sub
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If IsNothing(objCom) = False AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) = True Then

                Dim intMaxRelease As Integer = 0
                Do
                    ' With a count of 2, the calls return 1 then 0, so the loop ends after two
                    ' releases.
                    intMaxRelease = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While intMaxRelease > 0
            End If
        Catch
        Finally
            ' Runs even after a swallowed exception, so the caller never keeps a released wrapper.
            objCom = Nothing
        End Try
    End Sub
End Module
