' Declares Excel file-format codes for this partial module; the imports let Excel enum members for
' orientation, paper size, borders, alignment and conditional formats be written unqualified.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Excel.XlPageOrientation
Imports Microsoft.Office.Interop.Excel.XlPaperSize
Imports Microsoft.Office.Interop.Excel.XlBorderWeight
Imports Microsoft.Office.Interop.Excel.XlLineStyle
Imports Microsoft.Office.Interop.Excel.XlHAlign
Imports Microsoft.Office.Interop.Excel.XlVAlign
Imports Microsoft.Office.Interop.Excel.XlFormatConditionType
Imports Microsoft.Office.Interop.Excel.XlFormatConditionOperator

Partial Friend Module 帳票様式第四複数公費2作成
    ''' <summary>
    ''' Plain Integer matching the XlFileFormat.xlExcel8 value.
    ''' </summary>
    Const xlExcel8 As Integer = 56
    ''' <summary>
    ''' Plain Integer matching the XlFileFormat.xlExcel9795 value.
    ''' </summary>
    Const xlExcel9795 As Integer = 43
End Module
