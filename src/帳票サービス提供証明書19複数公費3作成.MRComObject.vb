' Two helpers release COM wrappers and always set the caller's ByRef variable to Nothing.
' MRComObject releases once, or fully when force is True, and lets exceptions propagate;
' ComObjectRelease releases repeatedly until the count reaches zero and swallows errors.
Imports System.Runtime.InteropServices
Partial Module 帳票サービス提供証明書19複数公費3作成
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)

        If objCom Is Nothing Then
            Return
        End If

        Try
            ' Objects that are not COM objects are only cleared, never released.
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force = True Then
                    Dim cnt As Integer = Marshal.FinalReleaseComObject(objCom)
                Else
                    Dim cnt As Integer = Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even if a release throws, so the caller's reference is cleared either way.
            objCom = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' COMオブジェクトの開放
    ''' </summary>
    ''' <param name="objCom">対象のオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub ComObjectRelease(ByRef objCom As Object)

        Try
            Dim i As Integer

            ' Comオブジェクト判定
            If objCom Is Nothing OrElse Not Marshal.IsComObject(objCom) Then
                i = 0
            Else
                i = 1
            End If

            ' Nothing or Comオブジェクトでない
            If Not i = 0 Then

                ' リリース処理反復
                Do
                    ' For a wrapper count of 3, the returned counts are 2, 1, 0, and the loop
                    ' exits at 0.
                    Dim iRefCnt As Integer = Marshal.ReleaseComObject(objCom)

                    ' 参照カウントが0になれば終了
                    If iRefCnt <= "0" Then
                        Exit Do
                    End If
                Loop

            End If

        Catch

        Finally

            ' COMオブジェクト開放
            objCom = Nothing

        End Try

    End Sub

End Module
