' Defines Excel save-format codes and private Long fields that are shared across this partial
' module.
Imports System.Math
Partial Module 帳票サービス提供証明書21作成

    Const xlExcel8 As Integer = 56 'Excel97-2003フォーマットで保存
    Const xlExcel9795 As Integer = 43 'Excel5.0/95フォーマットで保存


    ''' <summary>
    ''' Module fields are static, so their values persist between calls.
    ''' </summary>
    Private X As Long
    Private X1 As Long
    Private X2 As Long
    Private X3 As Long
    Private X4 As Long
    Private X5 As Long
    Private XT As Long
    Private N1 As Long
    Private N2 As Long
    Private N3 As Long
    Private N4 As Long
    Private NT As Long

End Module
