' Declares Excel workbook file-format codes, as private constants, for this partial module.
Partial Module 帳票様式第三の二複数公費2作成

    Const xlExcel8 As Integer = 56                               '//Excel97-2003ブック形式

    Const xlExcel9795 As Integer = 43                            '//Excel9597ブック形式

End Module
