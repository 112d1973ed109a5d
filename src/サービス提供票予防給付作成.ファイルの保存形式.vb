' Private constants holding Excel file-format numbers for use within this module.
Partial Module サービス提供票予防給付作成

    ''' <summary>
    ''' These values match the Excel XlFileFormat enumeration members of the same names.
    ''' </summary>
    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

End Module
