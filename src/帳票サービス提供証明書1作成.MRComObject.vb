' Releases COM objects used while building the report, and each routine clears the caller's
' variable through ByRef. MRComObject releases once, or fully when force is true, and still clears
' the variable if release throws; ComObjectRelease always releases fully and swallows errors.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Partial Module 帳票サービス提供証明書1作成

    ''' <summary>
    ''' COMオブジェクトを解放して参照をクリアする。
    ''' </summary>
    ''' <param name="objCom">解放するCOMオブジェクト</param>
    ''' <param name="force">true:参照カウントが0になるまで開放する。false:一度だけ開放する。</param>
    Sub MRComObject(Of T As Class)(ByRef objCom As T, _
                                   Optional ByVal force As Boolean = False)

        If objCom Is Nothing = True Then
            Exit Sub
        End If

        Try
            If Marshal.IsComObject(objCom) = True Then
                If force = True Then
                    Marshal.FinalReleaseComObject(objCom)
                Else
                    Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try

    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If Not objCom Is Nothing AndAlso Marshal.IsComObject(objCom) = True Then
                Dim ret As Integer
                Do
                    ' ReleaseComObject returns the remaining count, so a count of 2 loops twice
                    ' until it reaches 0.
                    ret = Marshal.ReleaseComObject(objCom)
                Loop While ret > 0
            End If
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
