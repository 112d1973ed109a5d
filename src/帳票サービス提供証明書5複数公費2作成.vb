' Holds only private integer codes for Excel file formats.
Partial Module 帳票サービス提供証明書5複数公費2作成

#Region "定数宣言"
    ''' <summary>
    ''' エクセル出力時に利用するExcelの定数
    ''' </summary>
    Private Const xlExcel8 As Integer = 56
    ''' <summary>
    ''' A second format code, kept beside the Excel 8 value.
    ''' </summary>
    Private Const xlExcel9795 As Integer = 43

#End Region

End Module
