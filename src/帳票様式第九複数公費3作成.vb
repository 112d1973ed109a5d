' Declares two private integer constants named after Excel file-format codes, visible only within
' this module.
Imports System.Data.OleDb

Partial Module 帳票様式第九複数公費3作成

    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

End Module
