' Releases COM object references held by the report module: the generic routine drops one
' reference, or all of them when forced, while the other repeats single releases until none
' remain; both set the caller's variable to Nothing through ByRef in Finally, even if release
' fails.
Partial Module 帳票様式第二複数公費2作成

#Region "プロパティ"

#Region "帳票オブジェクト"

    '''=======================================================
    ''' <summary>
    ''' COMオブジェクトの解放
    ''' </summary>
    ''' <param name="objCom">解放対象のCOMオブジェクト参照</param>
    ''' <param name="force">true:COMオブジェクトを強制消去する</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        If objCom Is Nothing Then
            Return
        End If

        Try
            ' A non-COM object is not released, but Finally still clears the reference.
            If Not System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Return
            End If
            If force Then
                ' Drops the wrapper's count straight to zero, whereas ReleaseComObject lowers it
                ' by one.
                System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
            Else
                System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            End If
        Finally
            objCom = Nothing
        End Try
    End Sub

    '''=========================================================================
    ''' <summary>
    ''' COMオブジェクトの開放処理
    ''' </summary>
    ''' <param name="objCom">開放対象のComオブジェクトを格納するObject</param>
    '''=========================================================================
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim ret As Integer
        Dim result_flag As Boolean
        ' The empty Catch swallows any release error, so callers never see it.
        Try
            If objCom Is Nothing Then
                result_flag = False
            Else
                result_flag = System.Runtime.InteropServices.Marshal.IsComObject(objCom)
            End If
            If result_flag = True Then
                'COMオブジェクトを開放する場合
                Do
                    ' Each call returns the remaining count, for example 2, 1, 0, so the loop
                    ' stops once fully released.
                    ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While ret > "0"
            End If
        Catch ex As Exception
        Finally
            objCom = Nothing
        End Try
    End Sub

#End Region

#End Region

End Module
