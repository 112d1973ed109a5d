''' <summary>
''' Holds just two private constants, named like Excel workbook format codes.
''' </summary>
Module 帳票サービス提供証明書17複数公費2作成

    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

End Module
