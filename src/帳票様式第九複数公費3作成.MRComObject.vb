' Releases COM wrappers: MRComObject drops one reference or, when forced, all of them, while
' ComObjectRelease loops until none remain and ignores errors; both clear the caller's variable.
Option Explicit On

Imports System.Runtime.InteropServices

Partial Module　帳票様式第九複数公費3作成

    ''' <summary>
    ''' オブジェクトを安全に解放する
    ''' </summary>
    ''' <typeparam name="T">objCom Type</typeparam>
    ''' <param name="objCom">解放するオブジェクト</param>
    ''' <param name="force">強制開放Flag     True:強制解放/False:通常解放</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim ret As Integer
        Dim closeRet As Integer
        ' Returns before the Try, so a Nothing argument is left untouched.
        If objCom Is Nothing Then Exit Sub
        Try
            ' A non-COM object is not released, but the caller's reference is still cleared.
            If Marshal.IsComObject(objCom) Then
                If force = True Then
                    '強制解放
                    ret = Marshal.FinalReleaseComObject(objCom)
                Else
                    '通常解放
                    closeRet = Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs whether or not the release throws.
            objCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' オブジェクトを安全に解放する
    ''' </summary>
    ''' <param name="objCom">解放するオブジェクト</param>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim ret As Integer
        Try
            If (Not objCom Is Nothing) AndAlso _
               (Marshal.IsComObject(objCom)) Then
                ' ReleaseComObject returns the remaining count, so a count of 2 becomes 1, then 0,
                ' and the loop ends after two calls.
                Do
                    ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While (ret > "0")
            End If
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
