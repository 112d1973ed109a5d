' Declares private Excel file-format codes, matching Excel's XlFileFormat values, for saving
' workbooks.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module 帳票様式第五の二複数公費2作成
    Private Const xlExcel8 As Integer = 56  'Excel 97, 2000, Xp, 2003
    Private Const xlExcel9795 As Integer = 43

End Module
