' Holds module-wide Excel file-format codes and a shared Long field.
Option Strict Off
Option Explicit On



Partial Module 帳票様式第九作成
    ''' <summary>
    ''' Matches Excel's XlFileFormat value for the 97-2003 workbook (.xls) format.
    ''' </summary>
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43
    Dim XT As Long

End Module
