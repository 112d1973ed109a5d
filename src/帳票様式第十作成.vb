' Declares private Excel file-format codes matching the XlFileFormat values of the same names.
Partial Module 帳票様式第十作成
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43
End Module
