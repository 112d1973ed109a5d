' Defines private integer constants matching Excel's named file-format codes.
Partial Module 帳票様式第十複数公費3作成
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

End Module
