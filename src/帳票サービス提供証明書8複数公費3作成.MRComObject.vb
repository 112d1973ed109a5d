' Releases COM wrappers held by the report module and clears the caller's variable through ByRef,
' so the released wrapper cannot be used again.
Imports System.Data.OleDb

Partial Module 帳票サービス提供証明書8複数公費3作成

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim debugComRefCount As Integer
                ' Loops because each ReleaseComObject call drops only one reference, stopping once
                ' the count reaches zero; any exception is caught and ignored.
                Do
                    debugComRefCount = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until debugComRefCount <= 0
            End If
        Catch ex As Exception
        Finally
            objCom = Nothing
        End Try
    End Sub

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        If objCom Is Nothing Then
            Return
        End If
        Try
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim debugComRefCount As Integer
                ' With force, FinalReleaseComObject drops every reference in one call; otherwise
                ' only one reference is released.
                If force Then
                    debugComRefCount = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    debugComRefCount = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even when the release throws, so the variable is cleared while the exception
            ' still propagates.
            objCom = Nothing
        End Try
    End Sub

End Module
