' Excel save-format codes and Long counters shared by this module's code.
Option Strict Off
Option Explicit On


Partial Module 帳票サービス提供証明書1作成

    'ファイルの保存形式

    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

    ''' <summary>
    ''' VB.NET gives every listed name the Long type.
    ''' </summary>
    Private X, X1, X2, X3, X4, X5, XT As Long
    Private N1, N2, N3, N4, NT As Long
End Module
