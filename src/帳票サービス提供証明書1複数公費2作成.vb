''' <summary>
''' 帳票サービス提供証明書1複数公費2作成
''' </summary>
Partial Module 帳票サービス提供証明書1複数公費2作成

#Region "定数定義"

    ''' <summary>
    ''' Values mirror Excel's XlFileFormat codes given when saving the reports.
    ''' </summary>
    Const xlExcel8 As Integer = 56          'Excel97-2003形式
    Const xlExcel9795 As Integer = 43		'Excel95

#End Region

End Module
