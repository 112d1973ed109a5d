' Declares Excel file-format constants shared across this partial module.
Option Strict On
Option Explicit On

Partial Module 帳票様式第五複数公費3作成
    'Excel定数
    Private Const xlExcel8 As Integer = 56
    ''' <summary>
    ''' Values match the same-named members of Excel's XlFileFormat enumeration.
    ''' </summary>
    Private Const xlExcel9795 As Integer = 43

End Module
