' Releases COM runtime wrappers and sets the caller's variable to Nothing. MRComObject does one
' release, or a final release when force is set, and lets exceptions pass to the caller.
' ComObjectRelease releases in a loop and discards exceptions.
Partial Module 帳票様式第二の二複数公費2作成

    ''' <summary>
    ''' COMオブジェクトの解放をします
    ''' </summary>
    ''' <param name="objCom"></param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        If objCom Is Nothing Then Exit Sub
        Dim irc As Integer
        Try
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' Force drops the wrapper's reference count to zero in one call instead of
                    ' decrementing it once.
                    irc = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    irc = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even when the release throws, so the caller's ByRef variable always ends as
            ' Nothing.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' COMオブジェクトの解放をします
    ''' </summary>
    ''' <param name="objCom"></param>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim irc As Integer
            If objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' Releases repeatedly until the returned remaining count reaches zero.
                Do
                    irc = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until irc <= "0"
            End If
        Catch ex As Exception
        Finally
            ' Clears the reference even after a caught exception, which is discarded silently.
            objCom = Nothing
        End Try
    End Sub
End Module
