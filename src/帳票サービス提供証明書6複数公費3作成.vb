' Defines two private integer constants, named as Excel file-format codes, shared across this
' partial module.
Partial Module 帳票サービス提供証明書6複数公費3作成
    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43
End Module
