' Declares two private Excel file-format constants in a partial module.
Option Strict Off

Imports Microsoft.VisualBasic.PowerPacks

Partial Module 帳票サービス提供証明書2複数公費3作成

    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43


End Module
