' Declares private Excel file-format code constants for this module.
Option Strict Off
Option Explicit On

Partial Module 帳票様式第三の二複数公費3作成

    ''' <summary>
    ''' Without an access modifier, these are visible only inside this module.
    ''' </summary>
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

End Module
