Module 帳票様式第四の二複数公費3作成


    ''' <summary>
    ''' Values must match Excel's XlFileFormat codes used when saving workbooks.
    ''' </summary>
    Const xlExcel8 As Integer = 56              'Excel 97-2003ブック形式 (.xls)
    Const xlExcel9795 As Integer = 43           'Excel.6/95ブック形式

End Module
