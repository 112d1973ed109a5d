' Declares Excel file-format codes as constants for use within this module.
Partial Module 帳票サービス提供証明書18複数公費2作成
#Const Debug = False
#Const DebugPrint = True

    '定数宣言
    Const xlExcel8 = 56                'EXCEL97-2003形式
    ''' <summary>
    ''' Matches Excel's XlFileFormat value for the 95/97 workbook format.
    ''' </summary>
    Const xlExcel9795 = 43             'EXCEL95/97形式

End Module
