' Releases COM references and clears the caller's variable through ByRef. MRComObject releases
' once, or completely when force is True, and lets exceptions propagate. ComObjectRelease releases
' repeatedly until the count reaches zero and swallows exceptions. Both set the reference to
' Nothing even when release fails.
Partial Module 帳票サービス提供証明書5複数公費2作成

    ''' <summary>COMオブジェクトを解放します。</summary>
    ''' <typeparam name="T">解放するオブジェクトの型</typeparam>
    ''' <param name="objCom">
    '''     <para>解放するCOMオブジェクトへの参照。</para>
    '''     <para>正常に解放された場合にはNothingが設定され、戻ります。</para>
    '''     <para>呼び出し元でオブジェクトを使用し続ける場合は、呼び出し元で再度値を設定する必要があります。</para>
    ''' </param>
    ''' <param name="force">強制的に解放する場合に True を設定します。</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)

        If objCom Is Nothing Then Return

        Try
            ' Non-COM objects are not released, but Finally still clears them.
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    Dim R As Integer
                    R = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    Dim R As Integer
                    ' This lowers the reference count by one, so other references to the same
                    ' wrapper stay usable while the count is above zero.
                    R = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)

        Try
            If Not objCom Is Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim iRet As Integer

                ' With a count of 3, the calls return 2, 1 and 0, and then the loop stops.
                Do
                    iRet = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While iRet > "0"
            End If
        Catch
        Finally
            ' This runs even after the empty Catch has swallowed an exception.
            objCom = Nothing
        End Try

    End Sub

End Module
