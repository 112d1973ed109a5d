' Releases a COM object reference and clears the caller's variable, either once, fully when
' forced, or by repeated release until the count reaches zero while discarding any error.
Partial Module 帳票サービス提供証明書19作成
    ''' <summary>
    ''' COMオブジェクトを開放する
    ''' </summary>
    ''' <param name="objCom">オブジェクト(参照渡し)</param>
    ''' <param name="force">True:強制的にオブジェクトを開放する(通常はFalse)</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim releaseCount As Integer

        If objCom Is Nothing Then
            Exit Sub
        End If

        Try

            ' Objects that are not COM wrappers are not released, but the Finally block still sets
            ' the caller's variable to Nothing.
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) = True Then
                If force = True Then
                    releaseCount = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    releaseCount = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing

        End Try
    End Sub

    'COMオブジェクトを開放する
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try

            If Not objCom Is Nothing Then
                If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                    Dim ret As Integer
                    Do

                        ' ReleaseComObject returns the remaining reference count, so the loop
                        ' repeats until it is zero; a count of 3 takes three calls.
                        ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                    Loop While ret > "0"
                End If
            End If


        Catch
            '何もしない
        Finally
            ' The variable is cleared even when a release throws, because the Catch discards the
            ' error.
            objCom = Nothing
        End Try

    End Sub
End Module
