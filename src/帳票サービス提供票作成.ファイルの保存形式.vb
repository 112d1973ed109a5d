' Defines private integer constants for Excel file save formats, usable anywhere in this partial
' module.
Partial Module 帳票サービス提供票作成
    Const xlExcel8 As Integer = 56
    Const xlExcel9795 As Integer = 43

End Module
