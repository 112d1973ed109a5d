' Releases COM objects held in a caller's ByRef variable, either by one normal release, one forced
' final release or repeated releases, then always sets that variable to Nothing.
Partial Module 帳票様式第三複数公費2作成

    ''' <summary>
    ''' オブジェクトを確実に開放する仕組みを提供するメソッド
    ''' </summary>
    ''' <param name="objCom">対象のオブジェクト</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim ret As Integer

        If objCom Is Nothing Then Exit Sub

        Try
            ' Non-COM objects are never released, only cleared below.
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then

                If force Then
                    '最終の参照カウントまで戻し、解放する（危険）
                    ret = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    '参照カウントを下げる
                    ret = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If

            End If
        Finally
            ' Runs even when a release throws, but the exception still reaches the caller.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' COMオブジェクトの解放を行う
    ''' </summary>
    ''' <remarks>
    ''' 参照カウントが0になるまで開放を行う
    ''' </remarks>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim myCnt As Integer

        ' Any failure during release is swallowed here.
        Try
            'COMオブジェクトでない場合は制御をもどす
            If objCom Is Nothing OrElse _
                Runtime.InteropServices.Marshal.IsComObject(objCom) = 0 Then Exit Sub

            ' Each call lowers the count by one, so a count of 3 takes three passes: 2, 1, 0.
            Do
                '参照カウントを下げる
                myCnt = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            Loop Until myCnt <= "0"

        Catch
            '処理なし
        Finally
            objCom = Nothing
        End Try

    End Sub
End Module
