' Releases COM references created by this report module; the generic method releases once or fully
' depending on the flag, the private one loops until the count reaches zero, and both clear the
' caller's variable via ByRef.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Partial Module 帳票サービス提供証明書1複数公費2作成

    ''' <summary>
    ''' 指定されたオブジェクトがCOMオブジェクトの場合に解放を行う(引数にobjectは使用不可)
    ''' </summary>
    ''' <param name="objCom">解放するオブジェクト</param>
    ''' <param name="force">True：強制解放、False：通常解放</param>
    '''<history>
    ''' 日時     :  2009/01/22<br/>
    ''' 内容     :  新規作成<br/>
    '''</history>
    Public Sub MRComObject(Of T As Class)(ByRef objCom As T, Optional ByVal force As Boolean = False)

        If objCom Is Nothing Then
            Exit Sub
        End If

        Try

            ' Non-COM objects are not released; only the variable is cleared.
            If Marshal.IsComObject(objCom) Then
                If force Then
                    Marshal.FinalReleaseComObject(objCom)
                Else
                    Marshal.ReleaseComObject(objCom)
                End If
            End If

        Finally
            ' Runs even if release throws, so the caller never keeps a released reference, though
            ' the exception still propagates.
            objCom = Nothing
        End Try

    End Sub

    ''' <summary>
    '''COMオブジェクトの参照カウントが0になるまで解放する
    ''' </summary>
    ''' <history>
    '''日時     :  2009/01/09<br/>
    '''内容     :  新規作成<br/>
    ''' </history>
    Private Sub ComObjectRelease(ByRef objCom As Object)

        Try
            ' ReleaseComObject returns the remaining count, so a count of 3 takes three calls (2,
            ' 1, 0); errors are swallowed by the empty Catch.
            Do While Not objCom Is Nothing AndAlso Marshal.IsComObject(objCom) AndAlso Marshal.ReleaseComObject(objCom) > 0
            Loop
        Catch
        Finally
            objCom = Nothing
        End Try

    End Sub

End Module
