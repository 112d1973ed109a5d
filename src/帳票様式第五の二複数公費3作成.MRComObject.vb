' Releases COM wrappers and then sets the caller's variable to Nothing, either once, in one final
' step, or by looping until the count reaches zero; both routines take the reference ByRef so that
' clearing reaches the caller.
Partial Module 帳票様式第五の二複数公費3作成
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        'COMリソースを解放
        Dim FR_val As Integer
        Dim R_val As Integer

        If objCom Is Nothing Then
            Exit Sub
        End If

        Try
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' With force, FinalReleaseComObject drops the wrapper's count to zero in one call.
                If force Then
                    FR_val = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    R_val = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' This runs even when release throws, and for objects that are not COM objects.
            objCom = Nothing
        End Try
    End Sub

#Region "COMリソース解放"
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim irc As Integer

            If objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' Each ReleaseComObject call lowers the count and returns it; a count of 3 takes
                ' three passes.
                Do
                    irc = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until irc <= "0"
            End If

        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub
#End Region

End Module
