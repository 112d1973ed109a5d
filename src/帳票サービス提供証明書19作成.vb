' Declares Excel file-format code constants and a module-wide counter, without procedures.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module 帳票サービス提供証明書19作成

    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

    Dim XT As Integer '帳票出力のときのレコードカウンタ

End Module
