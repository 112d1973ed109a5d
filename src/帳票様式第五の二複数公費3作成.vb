' Holds module-private integer constants matching Excel's workbook file-format codes.
Option Strict Off
Option Explicit On


Module 帳票様式第五の二複数公費3作成

    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

End Module
