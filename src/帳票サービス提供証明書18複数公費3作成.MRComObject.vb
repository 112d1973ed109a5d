' Releases COM wrappers and clears the caller's reference variable. The generic routine releases
' once, or fully when forced, while the other repeats single releases until the wrapper's count
' reaches zero and swallows any errors.
Option Explicit On

Partial Module 帳票サービス提供証明書18複数公費3作成

Public Sub MRComObject(Of System_Class As Class)(
                       ByRef objCom As System_Class,
                       Optional ByVal force As Boolean = False)
        If objCom Is Nothing Then
            Exit Sub
        End If
        Try
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim count As Integer
                If force Then
                    ' Drops the wrapper's reference count to zero in one call.
                    count = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    count = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even if the release throws, so the caller's variable is always cleared.
            objCom = CType(Nothing, System_Class)
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            ' Each pass removes one reference. The loop stops once the returned count is zero or
            ' below.
            Do While objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom)
                Dim iRef As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                If iRef <= "0" Then
                    Exit Do
                End If
            Loop
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub
End Module
