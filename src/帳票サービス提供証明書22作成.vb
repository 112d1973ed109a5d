' Holds Excel's XlFileFormat numeric codes for saving output in older binary .xls formats.
Partial Friend Module 帳票サービス提供証明書22作成

    '----------------------------------------------------------------------------------
    '   機能　　　：Excelデータ出力(xls)で使用する定数定義
    '   備考　　　：
    '----------------------------------------------------------------------------------
    Private Const xlExcel8 As Integer = 56       'Excel97 - 2000形式で保存する時に使用
    ''' <summary>
    ''' Being Private, these codes are visible only within this module, including its other partial
    ''' parts.
    ''' </summary>
    Private Const xlExcel9795 As Integer = 43    'Excel95/97　 形式で保存する時に使用

End Module
