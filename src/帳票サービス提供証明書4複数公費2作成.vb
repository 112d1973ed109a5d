' Declares private Excel file-format number constants shared across this partial module.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module 帳票サービス提供証明書4複数公費2作成
    ''' <summary>
    ''' Values mirror Excel's XlFileFormat enumeration, used without referencing the interop type.
    ''' </summary>
    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43
End Module
