' Declares two private numeric constants usable anywhere in this partial module.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports VB = Microsoft.VisualBasic

Partial Module 帳票様式第八作成

    Const xlExcel8 = 56
    Const xlExcel9795 = 43

End Module
