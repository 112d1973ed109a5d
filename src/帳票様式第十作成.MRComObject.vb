' Releases a caller's COM reference and sets the caller's variable to Nothing, by one release, a
' final release or repeated releases.
Partial Module 帳票様式第十作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
                                          Optional force As Boolean = False)

        If (objCom Is Nothing) Then
            Return
        End If

        Try
            ' Non-COM objects are not released, but Finally still clears them.
            If (Runtime.InteropServices.Marshal.IsComObject(objCom)) Then
                If (force) Then
                    Dim i As Integer
                    ' Drops the wrapper's count to zero at once.
                    i = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    Dim i As Integer
                    i = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Do While (objCom IsNot Nothing AndAlso _
                      System.Runtime.InteropServices.Marshal.IsComObject(objCom))
                Dim intRet As Integer = _
                      System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                ' ReleaseComObject returns the remaining count, so a count of 3 gives 2, 1, 0 and
                ' the loop ends on the third pass.
                If (intRet <= 0) Then
                    Exit Do
                End If
            Loop

        Catch ex As Exception

        Finally
            ' Runs even when a release throws, because the Catch above swallows the exception.
            objCom = Nothing
        End Try
    End Sub

End Module
