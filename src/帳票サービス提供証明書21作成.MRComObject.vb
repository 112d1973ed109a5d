''' <summary>
''' Releases COM references through Marshal and then sets the caller's variable to Nothing, so the
''' variable itself must be passed ByRef. MRComObject does one release, or a final release when
''' force is True, while ComObjectRelease repeats releases until the count reaches zero and swallows
''' any exception.
''' </summary>
Module 帳票サービス提供証明書21作成

    ''' <summary>
    ''' COMオブジェクトの参照を開放します
    ''' </summary>
    ''' <typeparam name="T">開放したいCOMオブジェクトの型</typeparam>
    ''' <param name="objCom">開放したいCOMオブジェクト</param>
    ''' <param name="force">True:FinalReleaseComObject、
    ''' False:ReleaseComObjectを実行する(規定値)</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
    Optional ByVal force As Boolean = False)
        ' A Nothing reference returns before the Try, so nothing is released or assigned.
        If objCom Is Nothing Then
            Return
        End If

        Try
            '解放する
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    Dim i As Integer = _
                        Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    Dim i As Integer = _
                        Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            'Nothingを代入する
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    '''  refカウンタをデクリメントする
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        '  ComObjectが存在
        Try
            If Not objCom Is Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim releaseCount As Integer = 0

                ' Each call lowers the count by one and returns what remains, so a count of 3
                ' takes three passes.
                Do
                    releaseCount = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While releaseCount > "0"
                Exit Sub
            End If
        Catch
        Finally
            ' This runs after Exit Sub and after a swallowed exception too, so the variable is
            ' always cleared.
            objCom = Nothing
        End Try
    End Sub

End Module
