' Defines Excel file-format codes as module-level constants.
Imports System.Data.OleDb
Imports excel = Microsoft.Office.Interop.Excel
Partial Module 帳票サービス提供証明書7複数公費2作成

    ''' <summary>
    ''' Equals Excel's XlFileFormat value for the 97-2003 .xls format.
    ''' </summary>
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

End Module
