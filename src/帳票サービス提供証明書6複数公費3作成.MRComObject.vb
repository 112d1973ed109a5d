' Releases COM objects, once, fully or by repeated calls until the wrapper count reaches zero, and
' leaves the caller's ByRef variable set to Nothing.
Option Strict Off
Option Explicit On

Partial Module 帳票サービス提供証明書6複数公費3作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
        Optional force As Boolean = False)
        '
        ' *************************************************************************************************
        '       機能      : COMオブジェクトを解放する
        ' *************************************************************************************************
        Dim piFinal As Integer
        Dim piRelease As Integer

        If objCom Is Nothing Then
            Exit Sub

        Else
            Try

                If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                    ' With force, FinalReleaseComObject drops the runtime wrapper's count to zero
                    ' at once; otherwise ReleaseComObject lowers it by one.
                    If force Then
                        piFinal = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                    Else
                        piRelease = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                    End If

                End If

            Finally

                ' Runs in Finally, so the caller's reference is cleared even if the release
                ' throws, and also for non-COM objects.
                objCom = Nothing

            End Try

        End If

        Exit Sub

    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        '
        ' *************************************************************************************************
        '       機能      : 参照カウントが0になるまでCOMオブジェクトを解放する
        ' *************************************************************************************************
        Dim objComRelease As Integer

        Try

            If Not objCom Is Nothing _
        AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Do
                    ' Each call returns the new count, so a count of 3 takes three passes; Option
                    ' Strict Off converts "0" for the numeric comparison that ends the loop.
                    objComRelease = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until objComRelease <= "0"
            End If

        Catch ex As Exception

        Finally
            objCom = Nothing

        End Try

        Exit Sub

    End Sub

End Module
