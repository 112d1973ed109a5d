' A module holding two integer constants that match Excel's XlFileFormat save-format codes.
Imports Microsoft.Office.Interop
Module 帳票様式第五複数公費2作成
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

End Module
