' Releases COM references and clears the caller's variable, which both routines take ByRef so that
' setting it to Nothing reaches the caller. MRComObject releases once, or fully when force is set,
' while ComObjectRelease repeats releases until none remain.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Partial Module 帳票サービス提供証明書7複数公費2作成
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)

        If objCom Is Nothing Then
            Return
        End If

        Try
            If Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                If force Then
                    ' FinalReleaseComObject drops the reference count to zero in one call.
                    Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            objCom = Nothing
        End Try

    End Sub
    Private Sub ComObjectRelease(ByRef objCom As Object)

        Try
            ' インタフェースポインタをNULLにする前に参照カウントをデクリメントする
            Dim ret As Integer
            Dim isAlive As Boolean = (objCom IsNot Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(objCom))
            ' Each release returns the remaining count, so a count of 3 takes three passes.
            While isAlive
                ret = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                isAlive = ret > "0"
            End While
        Catch ex As Exception
            'キャッチした例外は処理しない
        Finally
            objCom = Nothing
        End Try

    End Sub
End Module
