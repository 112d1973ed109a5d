''' <summary>
''' 帳票サービス提供証明書18複数公費3作成クラス　2013/01/11
''' </summary>
''' <remarks></remarks>
Partial Module 帳票サービス提供証明書18複数公費3作成

#Region "変数定義"
    ''' <summary>
    ''' Values match Excel's XlFileFormat enumeration members of the same names.
    ''' </summary>
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43
#End Region

End Module
