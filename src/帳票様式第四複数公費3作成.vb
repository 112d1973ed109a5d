''' <summary>
''' Holds two module-private constants matching Excel's numeric file-format codes for older workbook
''' formats.
''' </summary>
Module 帳票様式第四複数公費3作成
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

End Module
