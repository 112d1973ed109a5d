' Declares Excel file-format constants and Long variables shared across this partial module;
' Option Strict Off allows late binding.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.ControlChars
Imports VB = Microsoft.VisualBasic

Partial Module 帳票様式第二作成
    Const xlExcel8 = 56
    Const xlExcel9795 = 43
    ''' <summary>
    ''' These variables are module-level, so their values persist between calls.
    ''' </summary>
    Dim X As Long, X1 As Long, X2 As Long, X3 As Long, X4 As Long, X5 As Long, XT As Long
    Dim N1 As Long, N2 As Long, N3 As Long, N4 As Long, NT As Long
End Module
