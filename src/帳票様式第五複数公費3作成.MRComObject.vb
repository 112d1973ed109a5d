' Releases COM objects through Marshal and clears the caller's ByRef variable. MRComObject
' releases once, or fully when force is set. ComObjectRelease repeats releases until none remain
' and ignores errors.
Imports System.Runtime.InteropServices

Partial Module 帳票様式第五複数公費3作成

    ''' <summary>
    ''' Excel帳票オブジェクトの解放
    ''' </summary>
    ''' <param name="objCom">COM オブジェクト</param>
    ''' <param name="force">Force 指定(厳密な解放)</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        If objCom Is Nothing Then Exit Sub
        Try
            If Marshal.IsComObject(objCom) Then
                If force = True Then
                    ' Drops the reference count straight to zero, however many references the
                    ' object held.
                    Marshal.FinalReleaseComObject(objCom)
                Else
                    Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs in Finally, so the variable is cleared even if a release call throws.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' COMオブジェクトの解放
    ''' </summary>
    ''' <param name="objCom">COMオブジェクト</param>
    ''' <remarks>下位互換性使用禁止</remarks>
    Private Sub ComObjectRelease(ByRef objCom As Object)

        Try
            If objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim i As Integer
                Do
                    ' ReleaseComObject returns the remaining count, so a count of 3 takes three
                    ' passes.
                    i = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until i <= CDbl("0")
            End If
            Exit Sub

        Catch ex As Exception
            ' Any exception is discarded, but Finally still clears the variable.
            Exit Sub
        Finally
            objCom = Nothing
        End Try
    End Sub
End Module
