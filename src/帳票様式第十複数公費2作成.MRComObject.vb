' Releases COM runtime wrappers held by the caller, either one reference per call or fully, and
' clears the caller's variable through ByRef afterward.
Imports System.Runtime.InteropServices

Partial Module 帳票様式第十複数公費2作成

    ''' <summary>
    ''' 帳票COMオブジェクト解放
    ''' </summary>
    ''' <param name="objCom">COMオブジェクト</param>
    ''' <param name="force">強制解放する場合はTrue</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)

        Dim refCount As Integer
        Dim releaseCount As Integer
        ' A Nothing argument returns at once with nothing released.
        If objCom Is Nothing Then Exit Sub
        Try
            ' Non-COM objects are not released, but the Finally block still sets the caller's
            ' variable to Nothing.
            If Marshal.IsComObject(objCom) Then
                '参照カウンターを減らす
                If force Then
                    '強制的に解放
                    releaseCount = Marshal.FinalReleaseComObject(objCom)
                Else
                    'カウント減らす
                    refCount = Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' COMオブジェクト解放
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)

        Dim refCount As Integer
        Try
            If objCom IsNot Nothing AndAlso Marshal.IsComObject(objCom) Then
                Do
                    ' Each call returns the remaining count, so a wrapper at count 3 takes three
                    ' passes before the loop ends at zero.
                    refCount = Marshal.ReleaseComObject(objCom)
                Loop Until refCount <= "0"
            End If
        Catch
        Finally
            ' This also runs when a release throws, because the empty Catch discards the error.
            objCom = Nothing
        End Try
    End Sub

End Module
