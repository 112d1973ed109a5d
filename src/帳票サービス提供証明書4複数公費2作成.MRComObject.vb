' Releases COM references and clears the caller's variable. MRComObject drops one reference, or
' all of them when force is set. ComObjectRelease repeats single releases until none remain. Both
' take the variable ByRef so the caller's copy becomes Nothing.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient


Partial Module 帳票サービス提供証明書4複数公費2作成

    ''' <summary>
    ''' COMオブジェクトを開放します。
    ''' </summary>
    ''' <typeparam name="T">オブジェクトの型</typeparam>
    ''' <param name="objCom">COMオブジェクト</param>
    ''' <param name="force">強制的に開放するか否か</param>
    ''' <remarks></remarks>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim stat As Integer

        ' nullは処理しない
        If objCom Is Nothing Then
            Return
        End If

        Try
            ' Plain managed objects skip the release but still get cleared in Finally.
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                ' COMオブジェクトを開放する
                If force Then
                    ' FinalReleaseComObject brings the reference count to zero in one call.
                    stat = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    stat = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even if the release throws, so the caller never keeps a stale reference.
            objCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' オブジェクトの参照を解除してメモリを強制的に開放します。
    ''' </summary>
    ''' <param name="objCom">解放するオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim stat As Integer
        Try
            If objCom Is Nothing OrElse Not Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Return
            End If
            Do
                ' Each call lowers the count by one and returns what remains, so a count of 3
                ' takes three passes (2, 1, 0).
                stat = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            Loop While (stat > CDbl("0"))
        Catch

        Finally
            ' Clears the caller's variable even when the release throws.
            objCom = Nothing
        End Try
    End Sub

End Module
