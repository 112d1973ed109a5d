' Releases COM objects and clears the caller's variable afterward. MRComObject drops one runtime
' reference, or all of them when force is True, while ComObjectRelease keeps releasing until the
' returned count reaches zero; both take the variable ByRef so the caller's copy becomes Nothing.
Partial Module 帳票サービス提供証明書1複数公費3作成


    '------------------------------------------------------------------
    '
    '       COMオブジェクト　ＭＲ処理
    '
    '------------------------------------------------------------------
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
                                          Optional ByVal force As Boolean = False)

        Dim i_RetCOM As Integer
        Dim ret As Integer

        If objCom Is Nothing Then
            'なにもしない
        Else
            Try

                ' Objects that are not COM objects are not released, but the reference is still
                ' cleared below.
                If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then

                    If force = True Then

                        ret = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)

                    Else

                        i_RetCOM = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)

                    End If

                End If

            Finally
                ' Runs even if a release call throws, so the caller's variable is cleared before
                ' the exception propagates.
                objCom = Nothing
            End Try
        End If

    End Sub

    '------------------------------------------------------------------
    '
    '       COMオブジェクト　解放処理
    '
    '------------------------------------------------------------------
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try

            ' Example: a reference count of 3 gives returns of 2, 1, 0, and the loop stops at 0.
            Do While (objCom IsNot Nothing) AndAlso (System.Runtime.InteropServices.Marshal.IsComObject(objCom))
                Dim i_RetCOM As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)

                If i_RetCOM <= "0" Then
                    Exit Do
                End If

            Loop

        Catch ex As Exception

        Finally
            objCom = Nothing
        End Try
    End Sub
End Module
