' Releases .NET wrappers around COM objects: the generic routine drops one reference, or every
' reference when force is set, while the private one loops until none remain; both clear the
' caller's variable through ByRef.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Module 帳票サービス提供証明書22作成

    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        If objCom Is Nothing Then Exit Sub
        Try
            Dim cnt As Integer
            If Runtime.InteropServices.Marshal.IsComObject(objCom) = True Then
                If force Then
                    cnt = Runtime.InteropServices.Marshal.FinalReleaseComObject(objCom)
                Else
                    cnt = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' Runs even when the release throws, so the caller never keeps a released wrapper.
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom IsNot Nothing AndAlso Runtime.InteropServices.Marshal.IsComObject(objCom) Then
                Dim cnt As Integer
                ' Each pass lowers the returned count by one, so a count of 3 takes three passes;
                ' any exception is swallowed.
                Do
                    cnt = Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
                Loop While (0 < cnt)
            End If
        Catch ex As Exception

        Finally
            objCom = Nothing
        End Try
    End Sub

End Module
