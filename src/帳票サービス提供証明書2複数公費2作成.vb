' Defines private Excel .xls save-format codes, visible to every declaration of this partial
' module.
Partial Module 帳票サービス提供証明書2複数公費2作成

    Private Const xlExcel8 As Integer = 56    ' Excel97/2000形式(.xls)で保存
    Private Const xlExcel9795 As Integer = 43 ' Excel95形式(.xls)で保存
End Module
