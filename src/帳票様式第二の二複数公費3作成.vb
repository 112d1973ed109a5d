' Holds two Excel file-format codes as private constants of this partial module.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports CASTCOM
Imports CASTCOM_MG
Imports JBCCCM.JBCCCONSTANT
Partial Module 帳票様式第二の二複数公費3作成
    ' エクセル定数

    Const xlExcel8 As Integer = 56
    ''' <summary>
    ''' Matches Excel's XlFileFormat value for the combined Excel 95/97 workbook format.
    ''' </summary>
    Const xlExcel9795 As Integer = 43

End Module
