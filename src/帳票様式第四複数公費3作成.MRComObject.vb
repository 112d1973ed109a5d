' Releases COM objects used by this module, either one reference or all of them, and clears the
' caller's variable via ByRef.
Imports System.Runtime.InteropServices
Partial Module 帳票様式第四複数公費3作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim i As Integer
        If objCom Is Nothing Then
            Return
        End If
        Try
            If Marshal.IsComObject(objCom) Then
                ' With force, FinalReleaseComObject drops the count to zero at once; otherwise one
                ' reference is released.
                If force Then
                    i = Marshal.FinalReleaseComObject(objCom)
                Else
                    i = Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If Not objCom Is Nothing AndAlso Marshal.IsComObject(objCom) Then
                ' Repeats the release until the returned count is no longer above zero.
                Do
                Loop While Marshal.ReleaseComObject(objCom) > "0"
            End If
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
