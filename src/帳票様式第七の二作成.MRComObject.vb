' Releases COM wrappers and clears the caller's variable through ByRef. MRComObject releases once,
' or fully when force is set. ComObjectRelease repeats the release until the count reaches zero.
Imports System.Runtime.InteropServices
Partial Module 帳票様式第七の二作成

    ''' <summary>
    ''' COMオブジェクトの参照カウンタを減らす
    ''' </summary>
    ''' <typeparam name="T">COMオブジェクトの型</typeparam>
    ''' <param name="objCom">対象となるCOMオブジェクト</param>
    ''' <param name="force">強制破棄する場合、true</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        ' オブジェクトの存在チェック
        If objCom Is Nothing Then
            Return
        End If

        Dim Result As Integer
        Try
            ' COMオブジェクトかチェック
            If Marshal.IsComObject(objCom) Then
                If force Then
                    ' FinalReleaseComObject drops the wrapper's count to zero in one call, so a
                    ' count of 3 becomes 0.
                    Result = Marshal.FinalReleaseComObject(objCom)
                Else
                    Result = Marshal.ReleaseComObject(objCom)
                End If
            End If

        Finally
            ' 常にオブジェクトを破棄する
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim Result As Integer
        Try
            If Not objCom Is Nothing AndAlso Marshal.IsComObject(objCom) Then
                Do
                    ' Each call lowers the count by one, so a count of 2 takes two passes and the
                    ' loop ends when 0 is returned.
                    Result = Marshal.ReleaseComObject(objCom)
                Loop While Result > 0
            End If
        Catch
        Finally
            ' Runs even if a release throws, so the caller's variable is Nothing afterward.
            objCom = Nothing
        End Try
    End Sub
End Module
