''' <summary>
''' Holds two workbook file-format constants matching Excel's XlFileFormat enumeration values.
''' </summary>
Module 帳票サービス提供証明書19複数公費2作成
    Const xlExcel8 = 56
    Const xlExcel9795 = 43
End Module
