' Releases COM object wrappers and clears the caller's variable. MRComObject drops one reference,
' or all of them when force is set. ComObjectRelease calls ReleaseComObject repeatedly until the
' returned count reaches zero or below. Both clear the variable in a Finally block, so later code
' sees Nothing.
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.Reflection

Partial Module 帳票様式第十複数公費3作成

    ''' <summary>
    ''' Excelのお尻をたたいてCOM破棄
    ''' </summary>
    ''' <typeparam name="T">COMのオブジェクト型</typeparam>
    ''' <param name="objCom">触ったCOMオブジェクト</param>
    ''' <param name="force">強制破棄</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        'object型にCASTするとマシンリソース爆発

        Dim intRefCount As Integer

        If objCom Is Nothing Then Exit Sub

        Try
            If Marshal.IsComObject(objCom) Then

                If force Then
                    '強制破棄
                    intRefCount = FinalReleaseComObject(objCom)
                Else
                    intRefCount = ReleaseComObject(objCom)
                End If

            End If
        Finally
            ' This runs even if the release throws, so the caller's ByRef variable is always
            ' cleared.
            objCom = Nothing
        End Try
    End Sub


    Private Sub ComObjectRelease(ByRef objCom As Object)

        ' Any exception from releasing is swallowed, and the Finally block still clears the
        ' variable.
        Try

            If objCom IsNot Nothing _
             AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then

                Dim count As Integer = Nothing
                Do
                    '実インスタンスへの参照カウンターを１つずつ減らしていく.
                    count = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                    ' A count of zero or below means no references remain on the wrapper, so the
                    ' loop stops.
                    If count <= "0" Then
                        Exit Do
                    End If
                Loop While True

            End If

        Catch
            ' 例外取得時は何もしない
        Finally
            objCom = Nothing

        End Try

    End Sub


End Module
