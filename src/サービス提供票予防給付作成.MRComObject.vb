' Releases COM references held in the caller's variables and then sets those variables to Nothing.
' MRComObject drops one reference, or all of them when force is set. ComObjectRelease drops
' references until none remain and ignores any errors.
Imports System.Runtime.InteropServices

Partial Module サービス提供票予防給付作成
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
                                            Optional force As Boolean = False)
        If objCom Is Nothing Then
            Return
        End If

        Try
            If Marshal.IsComObject(objCom) Then
                If force Then
                    Marshal.FinalReleaseComObject(objCom)
                Else
                    Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' The variable is cleared in Finally, so the caller's variable is Nothing even if the
            ' release throws.
            objCom = Nothing

        End Try


    End Sub
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom IsNot Nothing AndAlso Marshal.IsComObject(objCom) Then
                Dim cnt As Integer
                Do
                    ' ReleaseComObject returns the remaining reference count, so the loop stops
                    ' when it reaches zero.
                    cnt = Marshal.ReleaseComObject(objCom)
                Loop While cnt > 0
            End If
        Catch ex As Exception
        Finally
            objCom = Nothing
        End Try
    End Sub


End Module
