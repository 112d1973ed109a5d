' Releases COM objects held in the caller's variables through Marshal, then sets each variable to
' Nothing by reference so later code treats it as released.
Imports System.Runtime.InteropServices

Partial Module 帳票様式第四複数公費2作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)

        Dim iCount As Integer            ' 解放後のカウント数（強制解放）
        Dim iCount2 As Integer           ' 解放後のカウント数（通常解放）

        ' 参照先がない場合
        If objCom Is Nothing Then
            Exit Sub
        End If

        Try
            ' COMオブジェクトであるかを判定
            If Marshal.IsComObject(objCom) Then
                ' When force is set, FinalReleaseComObject drops every reference at once;
                ' otherwise a single ReleaseComObject call lowers the count by one.
                If force Then
                    ' COMオブジェクトを強制的に解放
                    iCount = Marshal.FinalReleaseComObject(objCom)
                Else
                    ' COMオブジェクト解放
                    iCount2 = Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' 解放済みフラグをセットする為にNULLを設定する
            objCom = Nothing
        End Try

    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            ' 変数の参照先がcom objectか判定して
            ' com objectであればRelease処理を行う
            If objCom IsNot Nothing AndAlso Marshal.IsComObject(objCom) Then
                ' Calls ReleaseComObject repeatedly until the returned reference count reaches
                ' zero or below; any exception is swallowed by the empty Catch.
                Do
                    If Marshal.ReleaseComObject(objCom) <= "0" Then
                        Exit Do
                    End If
                Loop
            End If
        Catch
            ' 処理なし
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
