' Frees COM references and clears the caller's variable through ByRef. MRComObject releases one
' reference, or all of them when force is set. ComObjectRelease releases repeatedly until the
' count reaches zero.
Partial Module 帳票サービス提供証明書2複数公費3作成

    ''' <summary>
    ''' COMオブジェクトの場合、明示的に開放する
    ''' </summary>
    ''' <param name="objCom">COMオブジェクト</param>
    ''' <param name="force">強制的にオブジェクトの参照カウントが0になるまで開放するか</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        If objCom Is Nothing Then
            Return
        End If

        Try
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' FinalReleaseComObject drops every reference at once, so the reference count
                    ' is zero afterwards.
                    Dim ret As Integer = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    Dim ret As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even when a release call throws, so the caller's variable is cleared before the
            ' exception propagates.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>Comオブジェクトの開放（メモリ解放）2013/09/05</summary>
    ''' <param name="objCom" t="i">(引数値解説)</param>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim intReleaseCom As Integer
            If Not objCom Is Nothing AndAlso _
                System.Runtime.InteropServices.Marshal.IsComObject(objCom) = True Then
                ' Each call returns the remaining count, which controls the loop exit. Any
                ' exception is swallowed by the empty Catch.
                Do
                    intReleaseCom = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until intReleaseCom <= "0"
            End If
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
