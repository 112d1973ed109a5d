' Releases COM objects by one decrement, a full release or repeated releases, and clears the
' caller's variable whichever way it ends.
Imports System.Runtime.InteropServices

Partial Module 帳票サービス提供証明書17複数公費2作成

#Region "終了処理モジュール(共通)"

    ' オブジェクトの参照カウンタの開放
    ' (引数.格納されていたオブジェクトはNothingにする)
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        If objCom Is Nothing = True Then Exit Sub

        Try
            If Marshal.IsComObject(objCom) = True Then
                If force = True Then
                    ' Drops all remaining wrapper references at once.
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
            While (objCom IsNot Nothing) AndAlso Marshal.IsComObject(objCom)
                ' Each call returns the remaining count, so a count of 3 takes three passes before
                ' the loop exits.
                If Marshal.ReleaseComObject(objCom) <= "0" Then Exit While
            End While
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub

#End Region

End Module
