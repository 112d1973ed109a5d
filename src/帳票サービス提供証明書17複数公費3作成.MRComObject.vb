' Releases COM objects held by callers and clears the caller's variable through ByRef, so later
' code sees Nothing. Objects that are not COM objects are only cleared, never released.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient

Partial Module 帳票サービス提供証明書17複数公費3作成
#Region "Method"
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
     Optional ByVal force As Boolean = False)
        Dim nCnt As Integer
        Dim nRet As Integer
        'null チェック
        If objCom Is Nothing Then
            Exit Sub
        End If

        Try
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) _
             = True Then
                ' With force, every reference count is dropped at once; otherwise only one count
                ' is released, e.g. a count of 3 becomes 2.
                If force Then
                    nRet = System.Runtime.InteropServices.Marshal. _
                    FinalReleaseComObject(objCom)
                Else
                    nRet = System.Runtime.InteropServices.Marshal. _
                    ReleaseComObject(objCom)
                End If
            End If

        Finally
            ' Runs even when a release throws, so the caller's variable is cleared either way.
            objCom = Nothing
        End Try
    End Sub
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim rc As Integer
        Try
            If Not objCom Is Nothing AndAlso _
               System.Runtime.InteropServices.Marshal.IsComObject(objCom) = True Then
                ' Repeats until the returned count reaches 0, e.g. a count of 3 takes three calls
                ' returning 2, 1 and 0.
                Do
                    rc = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While rc > ("0")
            End If
        Catch
        Finally
            ' Release errors are swallowed by the empty Catch, and the reference is still cleared
            ' here.
            objCom = Nothing
        End Try
    End Sub
#End Region
End Module
