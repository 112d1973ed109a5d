' Declares two integer constants visible to every part of this partial module.
Option Strict On
Option Explicit On

Imports JBCC = VALLATO.constClass


Partial Module 帳票サービス提供証明書18作成
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43
End Module
