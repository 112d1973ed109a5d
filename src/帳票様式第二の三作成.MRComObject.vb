' Releases COM wrappers and clears the caller's variable through ByRef, even when a release
' throws. MRComObject releases once, or fully when force is set; ComObjectRelease releases
' repeatedly and ignores any exception.
Imports System.Runtime.InteropServices
Imports System.Reflection

Partial Module 帳票様式第二の三作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim i As Integer

        If Object.Equals(objCom, Nothing) Then
            Exit Sub
        End If

        Try
            If Marshal.IsComObject(objCom) = True Then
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
        Dim i As Integer

        Try
            If objCom IsNot Nothing AndAlso Marshal.IsComObject(objCom) Then
                ' Each call returns the remaining reference count, so a count of 3 takes three
                ' passes.
                Do
                    i = Marshal.ReleaseComObject(objCom)
                Loop While i > "0"
            End If
        Catch ex As Exception
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
