Option Strict On
Option Explicit On

Imports System.Data.OleDb
Imports VALLATO.介護給付費国保連取込モジュール

Partial Module 帳票様式第四の二複数公費2作成

    'EXCELファイル変換用の定数 
    Private Const xlExcel8 As Integer = 56
    'EXCELファイル変換用の定数 (Excel2.0 95,7.0 95, 5.5 97,6.0 2000,7.0 XP, 8.0 2003,9.0 2007)
    Private Const xlExcel9795 As Integer = 43

End Module
