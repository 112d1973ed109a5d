' Declares two private integer constants, usable anywhere in this partial module.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module 帳票様式第三複数公費2作成

    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

End Module
