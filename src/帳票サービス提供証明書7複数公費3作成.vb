' Declares two private integer constants named after Excel file-format identifiers.
Partial Friend Module 帳票サービス提供証明書7複数公費3作成

#Region "定数"

    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

#End Region

End Module
