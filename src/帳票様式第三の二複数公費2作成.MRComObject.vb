Partial Module 帳票様式第三の二複数公費2作成

    ''' <summary>
    ''' Releases one COM reference, or all of them when force is True, through the caller's
    ''' variable; a non-COM object is only cleared.
    ''' </summary>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        Dim i_ret As Integer
        If objCom Is Nothing Then
            Exit Sub
        End If

        Try
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    i_ret = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    i_ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs in Finally, so the caller's variable is cleared even if the release throws.
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim ret As Integer
            ' Repeats the release until the reference count returned reaches zero or below,
            ' dropping every reference the wrapper holds.
            Do While objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom)
                ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                If ret <= 0 Then Exit Do
            Loop
        Catch
            ' 何もしない
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
