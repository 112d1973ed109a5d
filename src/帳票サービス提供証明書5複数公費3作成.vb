' Defines two private integer constants, named after Excel file-format values, within the
' report-output region.
Partial Module 帳票サービス提供証明書5複数公費3作成

#Region "帳票出力処理（サービス提供証明書5複数公費3）"

    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

#End Region

End Module
