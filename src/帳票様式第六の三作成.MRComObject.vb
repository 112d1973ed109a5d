' Releases COM runtime wrappers held by this module's form code, then clears the caller's variable
' through ByRef. MRComObject drops either one reference or all of them at once; ComObjectRelease
' repeats single releases until the count reaches zero and swallows any exception.
Partial Module 帳票様式第六の三作成
#Region "メソッド"
    ''' <summary>
    ''' COMオブジェクトを開放します。
    ''' </summary>    
    ''' <typeparam name="T">COMオブジェクトの型</typeparam>
    ''' <param name="objCom">開放するCOMオブジェクト変数</param>
    ''' <param name="force">True:完全に開放する、False:参照ポインタを１つづつ開放</param>
    ''' <remarks>
    ''' Marshal内の全てのメソッドは使用しても良い(並列で呼ぶ事は想定していないそう)
    ''' </remarks>
    ''' <history>
    ''' 1.Marshal.AddRefは、戻り値用途が不明な為廃止。Finalizeを使えば良い。
    ''' 2.Marshal.IUnknownXXXメソッドは使わない(例外あり、その用途は帳票様式第六の二に書かれている)
    ''' </history>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        ' 参照：[.NET FrameWorkで確実にリソース管理をする30の方法まとめ]

        If objCom Is Nothing Then
            ' A Nothing argument returns at once and nothing is released.
            Return
        Else
            ' Finally clears the variable even when IsComObject or a release throws; unlike
            ' ComObjectRelease, the exception still reaches the caller.
            Try
                ' COMオブジェクトかどうか調べる
                If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                    ' With force, FinalReleaseComObject drops the count to zero in one call;
                    ' otherwise one reference is dropped, e.g. 3 becomes 2. The returned count is
                    ' not used.
                    If force Then
                        ' 完全に開放する場合。
                        Dim c As Integer = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                    Else
                        ' デクリメントする場合：つまり１つだけ開放
                        Dim c As Integer = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                    End If
                End If
            Finally
                ' 参照を解除する
                objCom = Nothing
            End Try
        End If
    End Sub
    ''' <summary>
    ''' COMオブジェクトを開放します。
    ''' </summary>    
    ''' <param name="objCom">開放するCOMオブジェクト変数</param>
    ''' <remarks>
    ''' Marshal内の全てのメソッドは使用しても良い(並列で呼ぶ事は想定していないそう)
    ''' return の数値を評価して、0未満に近づけるまで繰り返す
    ''' </remarks>
    ''' <history>
    ''' 1.Marshal.AddRefは、戻り値用途が不明な為廃止。Finalizeを使えば良い。
    ''' 2.Marshal.IUnknownXXXメソッドは使わない(例外あり、その用途は帳票様式第六の二に書かれている)
    ''' </history>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim c As Integer
                ' Each pass drops one reference until ReleaseComObject returns 0; a count of 3
                ' returns 2, 1, 0, so the loop runs three times.
                Do
                    ' COMオブジェクトの参照カウントを1デクリメントする
                    c = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                    ' 開放の確実な保証は、return の数値を評価して、0未満に近づけるまで繰り返すもの
                Loop While c > 0
            End If
        Catch
            ' 握りつぶす
        Finally
            ' Cleared whether or not release succeeded, so the caller never keeps the released
            ' wrapper.
            objCom = Nothing
        End Try
    End Sub
#End Region

End Module
