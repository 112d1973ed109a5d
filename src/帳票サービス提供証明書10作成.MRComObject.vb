' Releases COM wrappers and clears the caller's ByRef variable, releasing either once, fully, or
' in a loop until the count reaches zero.
Imports System.Runtime.InteropServices

Partial Module 帳票サービス提供証明書10作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)

        ' 廃棄済みか確認
        If objCom Is Nothing Then
            Return
        End If

        Try
            ' ComObjectかを確認する。
            If Marshal.IsComObject(objCom) Then

                ' 引数forceに応じて、開放する。
                If force Then
                    Marshal.FinalReleaseComObject(objCom)
                Else
                    Marshal.ReleaseComObject(objCom)
                End If

            End If
        Finally
            ' Runs even when the release throws, so the variable is cleared while the exception
            ' still propagates.
            objCom = Nothing
        End Try

    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)

        Try

            If Not (objCom Is Nothing) AndAlso Marshal.IsComObject(objCom) Then
                Dim iRefCnt As Integer
                Do
                    ' ReleaseComObject returns the remaining count, so the loop stops at zero; any
                    ' exception is swallowed by the empty Catch.
                    iRefCnt = Marshal.ReleaseComObject(objCom)
                Loop While (iRefCnt > 0)
            End If

        Catch
        Finally
            objCom = Nothing
        End Try

    End Sub


End Module
