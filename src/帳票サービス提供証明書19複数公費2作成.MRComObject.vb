' Releases COM references and clears the caller's variable. Both routines take the reference ByRef
' and set it to Nothing in Finally, so it is cleared even when releasing throws; the generic one
' releases once, or fully when force is set.
Partial Module 帳票サービス提供証明書19複数公費2作成

    ''' <summary>
    ''' Nothing returns at once; an object that is not COM is only cleared.
    ''' </summary>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)

        If objCom Is Nothing Then
            Exit Sub
        End If

        Dim RC As Integer

        Try
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    RC = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    RC = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' ＣＯＭオブジェクトの開放
    ''' </summary>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            Dim ret As Integer
            'オブジェクトの型がCOMオブジェクトのとき
            If (objCom IsNot Nothing) AndAlso _
                     System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' Each pass drops one reference, so a count of 3 takes three passes to reach 0.
                Do
                    ' オブジェクトが参照されているかどうか
                    ' 0(zero)のときは、参照されていないことになる
                    ret = System.Runtime.InteropServices.Marshal. _
                         ReleaseComObject(objCom)
                Loop Until ret <= "0"
            End If
        Catch ex As Exception
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
