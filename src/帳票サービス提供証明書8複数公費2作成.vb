' Declares two private integer constants that mirror Excel's XlFileFormat enumeration values for
' legacy workbook formats.
Partial Module 帳票サービス提供証明書8複数公費2作成

    ''' --------------------------------------------
    ''' <summary>
    '''     帳票サービス提供証明書8複数公費_AC出力クラス </summary>
    ''' --------------------------------------------
    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

End Module
