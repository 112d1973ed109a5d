''' <summary>
''' 帳票サービス提供証明書6複数公費2作成(partial)
''' </summary>
Partial Module 帳票サービス提供証明書6複数公費2作成

    ''' <summary>
    ''' 定数宣言
    ''' </summary>
    Const xlExcel8 As Integer = 56      '97-2003 形式
    ''' <summary>
    ''' Matches the Excel XlFileFormat value of the same name, like 56 above.
    ''' </summary>
    Const xlExcel9795 As Integer = 43   '97-2003 形式

End Module
