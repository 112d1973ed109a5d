' Holds two file-format constants and twelve Long fields, all private to this module because Dim
' and Private mean the same in a module.
Imports VALLATO.CommonConst
Imports VALLATO.AUtility
Imports VALLATO.ADatabase
Imports Microsoft.VisualBasic.PowerPacks

Module 帳票様式第二の三作成

    '定数宣言
    Const xlExcel9795 = 43
    Const xlExcel8 = 56

    Private X As Long
    Dim X1 As Long
    Dim X2 As Long
    Dim X3 As Long
    Dim X4 As Long
    Dim X5 As Long
    Dim XT As Long
    Dim N1 As Long
    Dim N2 As Long
    Dim N3 As Long
    Dim N4 As Long
    Dim NT As Long

End Module
