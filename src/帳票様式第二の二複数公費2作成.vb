' Declares two private integer constants for use within this module.
Option Strict On
Option Explicit On

Partial Module 帳票様式第二の二複数公費2作成
    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

End Module
