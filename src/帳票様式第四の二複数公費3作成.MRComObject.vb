' Both helpers release COM references and then set the caller's variable to Nothing through ByRef.
' MRComObject releases one reference, or all of them when force is True. ComObjectRelease keeps
' releasing until the count reaches zero and ignores any exceptions.
Partial Module 帳票様式第四の二複数公費3作成

    ''' <summary>
    ''' COMオブジェクト解放関数
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="objCom"></param>
    ''' <param name="force"></param>
    ''' <remarks></remarks>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        If objCom Is Nothing Then
            Return
        End If

        ' COMオブジェクトでない場合は何もしない
        Try

            ' A non-COM object is not released; the Finally block only clears the variable.
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) = True Then
                ' 強制解放の場合
                If force = True Then
                    ' すべての参照を解放
                    Dim i As Integer = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)

                Else
                    ' Only one reference is released here, so other holders of the same wrapper
                    ' keep it alive.
                    Dim n As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If

        Finally
            ' 変数の中身をクリア
            objCom = Nothing

        End Try
    End Sub

    '''<summary>
    '''ComObjectの解放
    '''</summary>
    '''<param name="objCom">解放するComObject</param>
    '''<remarks>
    '''オブジェクトの解放は必ず作成順の逆にする必要あり
    '''</remarks>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            'COMオブジェクトをリリース
            While Not objCom Is Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(objCom)
                ' The return value is the remaining count; a count of 3 takes three calls (2, 1,
                ' 0) before the loop exits.
                If System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom) <= 0 Then
                    Exit While
                End If
            End While
        Catch ex As Exception
            '例外は無視する
        Finally
            ' This runs even when a release throws, so the caller never keeps a stale reference.
            objCom = Nothing
        End Try
    End Sub
End Module
