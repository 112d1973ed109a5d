' Defines two private integer constants, usable only inside this module.
Partial Module 帳票様式第九複数公費2作成

    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

End Module
