' Declares two module-level Excel file-format constants for this partial module.
Imports Microsoft.Office.Interop
Imports System.Reflection

Partial Module 帳票サービス提供証明書17複数公費3作成

    Const xlExcel8 = 56
    Const xlExcel9795 = 43

End Module
