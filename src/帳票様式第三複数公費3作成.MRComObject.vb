' Releases COM object references from the report module, dropping either one reference or all of
' them, and clears the caller's ByRef variable afterward.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Partial Module 帳票様式第三複数公費3作成
    ''' <summary>
    ''' COMオブジェクトの解放
    ''' </summary>
    ''' <typeparam name="T">COMオブジェクトの型</typeparam>
    ''' <param name="objCom">COMオブジェクト</param>
    ''' <param name="force">強制解放</param>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)
        Dim count As Integer

        ' A Nothing argument returns at once, since there is nothing to release.
        If objCom Is Nothing Then
            Exit Sub
        End If

        Try
            If Marshal.IsComObject(objCom) Then
                ' With force set, FinalReleaseComObject drops the reference count to zero in one
                ' call; otherwise the count drops by one.
                If force Then
                    count = Marshal.FinalReleaseComObject(objCom)
                Else
                    count = Marshal.ReleaseComObject(objCom)
                End If
            End If
        Finally
            ' This runs even if the release throws, so the caller's variable is still cleared.
            objCom = Nothing
        End Try
    End Sub

    Private Sub ComObjectRelease(ByRef objCom As Object)
        Dim result As Integer


        Try
            If (objCom IsNot Nothing) AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then

                ' Repeats single releases until the returned count reaches zero, so a count of 3
                ' takes three passes.
                Do

                    result = System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)

                Loop While result > "0"
            Else
                Exit Sub
            End If
        Catch ex As Exception
        Finally
            ' Exceptions are discarded here, and the caller's reference is cleared either way.
            objCom = Nothing
        End Try

    End Sub



End Module
