' Releases COM references held in caller variables, dropping one reference or all of them, then
' clears each variable through ByRef.
Partial Module 帳票様式第八作成

    ''' <summary>
    ''' COMオブジェクトの開放
    ''' </summary>
    ''' <typeparam name="T">解放するオブジェクトの型</typeparam>
    ''' <param name="objCom">解放するオブジェクト</param>
    ''' <param name="force"> True:完全に解放する / False:参照カウンタをデクリメントする</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)

        If objCom Is Nothing Then Exit Sub

        Try
            ' COMオブジェクトの場合、開放する
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' False drops one reference, so other holders of the same wrapper keep working.
                If force Then
                    ' 完全に解放する
                    System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    ' 参照カウンタをデクリメントする
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If

        Finally
            ' Runs even if a release throws, so the caller never keeps the wrapper.
            objCom = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' COMオブジェクトの開放
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim rc As Integer

            If objCom Is Nothing Then Exit Sub
            If Not System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then Exit Sub

            ' Each call returns the remaining count; from 3 it yields 2, 1, 0, then stops.
            Do
                rc = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            Loop Until rc <= "0"

            Exit Sub

        Catch
            Exit Sub

        Finally
            ' Errors were swallowed above, yet the variable is still cleared.
            objCom = Nothing
        End Try
    End Sub

End Module
