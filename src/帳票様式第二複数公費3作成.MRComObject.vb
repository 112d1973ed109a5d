' Releases COM wrappers and clears the caller's variable. MRComObject releases once, or fully when
' forced, and ComObjectRelease releases repeatedly while ignoring errors.
Imports System.Runtime.InteropServices
Partial Module 帳票様式第二複数公費3作成
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T,
                                           Optional ByVal force As Boolean = False)
        If objCom Is Nothing Then
            Return
        End If
        Try
            If Marshal.IsComObject(objCom) Then
                If force Then
                    Dim r As Integer = Marshal.FinalReleaseComObject(objCom)
                Else
                    Dim r As Integer = Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Because objCom is ByRef, this clears the caller's variable even when the release
            ' throws.
            objCom = Nothing
        End Try
    End Sub
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If Not (objCom Is Nothing) AndAlso Marshal.IsComObject(objCom) Then
                Dim refcnt As Integer
                ' Each call lowers the wrapper's count by one, so looping until it returns zero
                ' releases it fully.
                Do
                    refcnt = Marshal.ReleaseComObject(objCom)
                Loop While refcnt > "0"
            End If
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub
End Module
