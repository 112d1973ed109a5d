''' <summary>
''' Two helpers release a COM object's runtime wrapper and then set the caller's ByRef variable to
''' Nothing; MRComObject releases once, or fully when forced, while ComObjectRelease releases
''' repeatedly and ignores errors.
''' </summary>
Friend Module 帳票様式第二作成

#Region " Excel用メソッド"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' COMオブジェクトを解放してNothingを設定する
    ''' </summary>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        If objCom Is Nothing Then
            Return
        End If

        Try
            ' Objects that are not COM wrappers skip release but are still cleared in Finally.
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' Drops the wrapper's reference count to zero in one call.
                    Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    ' Decrements the count by one, so other holders of the same wrapper keep a
                    ' live reference.
                    Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even if release throws, so the caller's variable is always cleared.
            objCom = Nothing
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' オブジェクトを解放してNothingを設定する
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom IsNot Nothing AndAlso _
                Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim i As Integer
                Do
                    ' Repeats until the returned reference count reaches zero, giving the same end
                    ' state as a final release.
                    i = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While i > "0"
            End If
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

#End Region

End Module
