' Releases COM references held in a caller's variable. MRComObject does one release, or a full
' release when force is set, while ComObjectRelease releases repeatedly. Both set the ByRef
' variable to Nothing in a Finally block, even if the release throws.
Partial Module 帳票様式第七の三作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        If objCom Is Nothing Then Exit Sub
        Try
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    Dim i As Integer
                    i = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    Dim i As Integer
                    i = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' This also clears objects that are not COM objects, so the caller's variable is
            ' always Nothing afterward.
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim rc As Integer
            If ((objCom Is Nothing) OrElse Not System.Runtime.InteropServices.Marshal.IsComObject(objCom)) Then
            Else
                ' ReleaseComObject returns the remaining reference count, so looping until it
                ' reaches zero or below drops every reference.
                Do
                    rc = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until rc <= 0
            End If
        Catch
        Finally
            ' The empty Catch above swallows any release error before the variable is cleared
            ' here.
            objCom = Nothing
        End Try
    End Sub
End Module
