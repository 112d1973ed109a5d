' Holds private integer Excel file-format constants for this partial module.
Option Strict On
Option Explicit On

Partial Module 帳票様式第六の三作成

    'Excel定数
    Private Const xlExcel8 As Integer = 56 '2003
    ''' <summary>
    ''' Private, so only this module's partial declarations can use it.
    ''' </summary>
    Private Const xlExcel9795 As Integer = 43

End Module
