' Releases COM interop references either once or down to zero, then sets the caller's variable to
' Nothing.
Partial Module 帳票様式第五複数公費2作成

    Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        If objCom Is Nothing Then Return
        Try
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' With force, the wrapper's reference count drops to zero at once; otherwise it
                ' drops by one.
                If force Then
                    Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even if the release throws, and ByRef clears the caller's own variable.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' COMオブジェクトを解放します
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim ix As Integer
        Try
            If objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Do
                    ' Repeats until the returned count reaches zero.
                    ix = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until ix <= "0"
            End If
            Exit Sub
        Catch
        Finally
            ' The empty Catch swallows release errors, but the variable is still cleared.
            objCom = Nothing
        End Try
    End Sub

End Module
