' Releases COM references and clears the caller's ByRef variable, either once, fully when forced,
' or by repeating until no references remain.
Partial Module 帳票様式第三の二複数公費3作成

    ''' <summary>
    ''' COMオブジェクトを開放
    ''' </summary>
    Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim ret As Integer
        If objCom Is Nothing Then
            Exit Sub
        End If
        Try
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' Drops the runtime wrapper's reference count to zero in one call.
                    ret = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    ret = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even if the release throws, and non-COM objects are cleared here too.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' オブジェクトの参照カウンタをデクリメント
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim ret As Integer

        Try
            If Not objCom Is Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' Each call returns the remaining count, so repeating until it reaches zero equals
                ' one full release.
                Do
                    ret = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until ret <= "0"
            End If
        Catch ex As Exception

        Finally
            objCom = Nothing
        End Try

    End Sub

End Module
