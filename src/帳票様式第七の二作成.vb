Option Explicit On

''' <summary>
''' 帳票様式第七の二作成
''' </summary>
Partial Module 帳票様式第七の二作成

    '  Microsoft Excel 97/2000/XP
    Const xlExcel8 As Integer = 56
    '  Microsoft Office Excel 95
    Const xlExcel9795 As Integer = 43

    End Module
