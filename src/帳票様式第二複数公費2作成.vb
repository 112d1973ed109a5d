' Declares one private integer constant for this partial module's code.
Imports System.Math
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports GrapeCity.Win.ElButton

Partial Module 帳票様式第二複数公費2作成

    ''' <summary>
    ''' Private, so only this module's partial parts can use it.
    ''' </summary>
    Private Const xlExcel8 As Integer = 56

End Module
