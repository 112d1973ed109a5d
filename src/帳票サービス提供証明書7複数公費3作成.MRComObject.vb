' Releases a COM wrapper either by one reference-count decrement or fully, and clears the caller's
' variable through ByRef.
Option Explicit On

Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices


Partial Module 帳票サービス提供証明書7複数公費3作成
    'COMオブジェクトの開放
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional force As Boolean = False)
        If objCom Is Nothing Then Exit Sub

        Try
            If IsComObject(objCom) Then
                If force Then
                    'COMオブジェクトに関連付けられたすべてのインターフェイスのRef Countを0にして開放
                    Dim r As Integer = FinalReleaseComObject(objCom)
                Else
                    'COMオブジェクトのRefcountをデクリメントして開放
                    Dim r As Integer = ReleaseComObject(objCom)
                End If
            End If

        Finally
            ' Runs even when the release throws, so the variable is cleared while the exception
            ' still reaches the caller.
            objCom = Nothing
        End Try

    End Sub

    '#Region "COMオブジェクトの開放"
    Private Sub ComObjectRelease(ByRef objCom As Object)
        Try
            If objCom Is Nothing OrElse Not Marshal.IsComObject(objCom) Then Exit Sub
            Dim lRefCount As Integer
            ' Repeats the decrement until the returned count drops to zero, freeing every
            ' reference as the forced path does; any error is swallowed by the empty Catch.
            Do
                lRefCount = ReleaseComObject(objCom)
            Loop Until lRefCount <= "0"
        Catch
        Finally
            objCom = Nothing
        End Try
    End Sub
    '#End Region


End Module
