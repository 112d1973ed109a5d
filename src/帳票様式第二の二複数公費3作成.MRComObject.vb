' Two helpers release a COM object's runtime wrapper and then set the caller's variable to Nothing
' through ByRef.
Partial Module 帳票様式第二の二複数公費3作成
'-------------------------------------------------------------------------------
    ''' <summary>
    ''' COMオブジェクトの参照を確実に解放します。
    ''' </summary>
    ''' <typeparam name="T">COMオブジェクトの型</typeparam>
    ''' <param name="objCom">対象とするCOMオブジェクト</param>
    ''' <param name="force">強制解放フラグ(
    ''' 参照カウントに関係なくCOMオブジェクトを完全に解放します。
    ''' デフォルトは false : 参照カウントを 1 つ減らす)</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
        Optional ByVal force As Boolean = False)

        'オブジェクトが生成されていない場合は、処理を行わない。
        If objCom Is Nothing Then
            Return
        End If

        Try
            'COMオブジェクトでない場合は、処理を行わない。
            If Runtime.InteropServices.Marshal.IsComObject(objCom) = False Then
                ' A non-COM object returns from inside Try, so Finally still clears the caller's
                ' reference; only a Nothing input skips it.
                Return
            End If

            ' When force is set, FinalReleaseComObject drops the count straight to zero; otherwise
            ' only one reference goes, and neither returned count is read.
            If force = True Then
                '強制的に参照カウントを 0 にする。(確実な解放)
                Dim count As Integer = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)

            Else
                '参照カウントを 1 つ減らす。
                Dim count As Integer = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            End If
        Finally
            '本関数を抜ける時、引数のオブジェクトに Nothing を設定する。
            objCom = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' COMオブジェクトの解放
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)

        Dim count As Integer
        ' The empty Catch swallows any release exception, and Finally still clears the variable.
        Try

            If objCom IsNot Nothing AndAlso _
                Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' Repeats single releases until the returned count is zero or less; a count of 2
                ' takes two calls (2→1→0).
                Do
                    count = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until count <= "0"
            End If

        Catch
        Finally
            objCom = Nothing
        End Try

    End Sub

End Module
