' Declares two private integer constants, visible only inside this module, for use by its code.
Option Strict On
Option Explicit On

Imports JBCmnDB
Imports System.Reflection
Imports JBCmnFile
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic

Partial Module 帳票サービス提供証明書4複数公費3作成
#Region "定数"
    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

#End Region

End Module
