' Releases COM object wrappers through Marshal and sets the caller's ByRef variable to Nothing,
' either by one decrement, a forced final release, or a loop until no references remain.
Partial Module 帳票様式第八複数公費3作成

    ''' <summary>
    ''' COMオブジェクトを解放する
    ''' </summary>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, _
                           Optional force As Boolean = False)
        If objCom Is Nothing Then Return

        Try
            'COMオブジェクトでない場合は終了
            If System.Runtime.InteropServices.Marshal.IsComObject(objCom) = False Then
                Return
            End If

            ' With force, FinalReleaseComObject drops the wrapper's reference count to zero at
            ' once; otherwise ReleaseComObject removes one reference.
            If force = True Then
                '強制的にすべてを解放
                Dim result As Integer
                result = System.Runtime.InteropServices.Marshal. _
                    FinalReleaseComObject(objCom)
            Else
                System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
            End If
        Finally
            ' Runs even after the non-COM early return, so the caller's variable always ends as
            ' Nothing.
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom IsNot Nothing AndAlso _
                System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim result As Integer
                ' Each call returns the remaining count, so repeating releases every reference;
                ' exceptions are swallowed.
                Do
                    result = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop Until result <= "0"
            End If
        Catch ex As Exception
        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
