' Declares private Excel workbook file-format codes matching XlFileFormat enumeration values.
Partial Module 帳票サービス提供証明書8複数公費3作成

#Region "Private定数宣言"

    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

#End Region

End Module
