Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.SqlClient
Imports VALLATO.様式第五

Partial Module 様式第五保存2
    ''' <summary>
    ''' Module-level Private fields keep values between calls and start at zero.
    ''' </summary>
    Dim X As Long
    Dim X1 As Long
    Dim X2 As Long
    Dim X3 As Long
    Dim X4 As Long
    Dim X5 As Long
    Dim X6 As Long
    Dim X7 As Long
    Dim XT As Long
    Dim XT1 As Long
End Module
