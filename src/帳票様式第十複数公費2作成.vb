' Declares two private Excel workbook file-format codes, matching Excel's XlFileFormat enumeration
' values.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports VALLATO.C共通関数
Module 帳票様式第十複数公費2作成
    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43
End Module
