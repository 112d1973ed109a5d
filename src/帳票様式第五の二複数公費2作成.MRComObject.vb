' Releases COM runtime callable wrappers and clears the caller's variable through a ByRef
' parameter. MRComObject releases once, or finally when force is True, and lets exceptions
' propagate. ComObjectRelease repeats single releases until the count reaches zero and swallows
' any exception. Both clear the variable in Finally, so it ends as Nothing even for non-COM
' objects.
Imports System.Data.SqlClient
Partial Module 帳票様式第五の二複数公費2作成
    ''' <summary>
    ''' CLR管理下のオブジェクトがCOMオブジェクト(RCW)ならReleaseComObjectを呼び、
    ''' 変数をNothing(null)にする。
    ''' </summary>
    ''' <typeparam name="T">任意のオブジェクト</typeparam>
    ''' <param name="objCom">任意のオブジェクト</param>
    ''' <param name="force">true=FinalReleaseComObject</param>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1000:単純な型のメンバーは、総称型で定義できません。")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1030:イベントを発生させたほうがよいメソッドを特定してください。")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1061:表示されるシグネチャを持つメソッドでは、特殊なパラメータ型の使用は避ける必要があります。")> _
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:プライベートなフィールド、Shared、ReadOnly のプライベートなフィールド以外は削除できますが、内部のフィールドは削除できます。")> _
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        ' Exiting before Try skips the Finally block; the variable is already Nothing.
        If objCom Is Nothing Then Exit Sub

        Try

            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim cnt As Integer

                If force Then
                    ' FinalReleaseComObject drops the wrapper's reference count straight to zero
                    ' in one call.
                    cnt = System.Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)

                Else
                    cnt = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)

                End If
            End If


        Finally

            ' Runs even when a release throws, so the variable is cleared before the exception
            ' reaches the caller.
            objCom = Nothing

        End Try
    End Sub
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            'オブジェクトがない場合終了
            Dim xcnt As Integer

            'COMオブジェクトの場合開放
            If objCom IsNot Nothing AndAlso
                System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Do
                    ' Each call lowers the count by one; a wrapper at count 3 returns 2, 1, 0 and
                    ' the loop ends after three calls.
                    xcnt = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)

                Loop Until xcnt <= "0"
            End If

        Catch
            '解放出来なければ変数にNothingを代入し戻る
            Exit Sub

        Finally
            ' The Catch above discards errors, so this still clears the variable.
            objCom = Nothing

        End Try
    End Sub


End Module
