' Releases COM references and always clears the caller's variable, since both routines take it
' ByRef. MRComObject releases one reference, or all of them when force is set; ComObjectRelease
' repeats single releases until the returned count reaches zero and swallows any error.
Imports System.Runtime.InteropServices

Partial Module 帳票様式第九複数公費2作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim result As Integer

        If (objCom Is Nothing) Then
            Return
        End If

        Try

            If Marshal.IsComObject(objCom) Then
                If force Then
                    result = Marshal.FinalReleaseComObject(objCom)
                Else
                    result = Marshal.ReleaseComObject(objCom)
                End If
            End If

        Finally
            ' Runs even if the release throws, so the variable is cleared while the exception
            ' still propagates to the caller.
            objCom = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' ＣＯＭオブジェクト解放処理
    ''' </summary>
    ''' <param name="objCom">【引数】解放オブジェクト</param>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim i As Integer
        Try
            If Not objCom Is Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Do
                    i = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until i <= "0"
            End If
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
