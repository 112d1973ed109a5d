' Defines private Excel file-format numbers usable anywhere in this partial module.
Partial Module 帳票サービス提供証明書10作成
    Private Const xlExcel8 As Integer = 56 'xlExcel8 97-2003
    Private Const xlExcel9795 As Integer = 43
End Module
