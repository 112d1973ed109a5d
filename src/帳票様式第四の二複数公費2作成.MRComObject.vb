' Releases COM objects through two routines: one drops a single reference or all of them depending
' on a flag, the other repeats releases until none remain. Both clear the caller's variable
' afterwards.
Imports System.Runtime.InteropServices

Partial Module 帳票様式第四の二複数公費2作成

    ''' <summary>
    ''' ByRef lets the Finally block set the caller's own variable to Nothing, even when Marshal
    ''' throws.
    ''' </summary>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T,
    Optional ByVal force As Boolean = False)

        If objCom Is Nothing Then Exit Sub '本来のオブジェクトでは無い
        Try

            'COM オブジェクトでなければ、以降の処理は行わない
            If Not Marshal.IsComObject(objCom) Then Exit Sub

            ' FinalReleaseComObject sets the runtime wrapper's reference count to zero at once.
            If force = True Then '参照カウンタに関係なく解放
                Marshal.FinalReleaseComObject(objCom)
            Else '参照カウンタをデクリメント
                Marshal.ReleaseComObject(objCom)
            End If

        Finally
            objCom = Nothing
        End Try


    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            'COMオブジェクトでない場合は、中止
            If objCom Is Nothing OrElse _
                System.Runtime.InteropServices.Marshal.IsComObject(objCom) = False Then _
                Exit Sub
            'COMオブジェクトの場合は、参照回数が0になるまで、解放処理を繰り返す
            Dim ret As Integer
            Do
                ' ReleaseComObject returns the remaining count, so each pass lowers it by one
                ' until nothing remains.
                ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            Loop While ret > "0"
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
