Partial Module 帳票サービス提供証明書3複数公費2作成

#Region " 定数定義 "
    ''' <summary>Excel 97-2003</summary>
    Private Const xlExcel8 As Integer = 56

    ''' <summary>Excel 95/97</summary>
    Private Const xlExcel9795 As Integer = 43
#End Region

End Module
