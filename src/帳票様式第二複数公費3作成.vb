' Holds only two private constants, numeric codes for Excel workbook formats.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module 帳票様式第二複数公費3作成
	
	Const xlExcel8 As Integer = 56
	Const xlExcel9795 As Integer = 43
End Module
