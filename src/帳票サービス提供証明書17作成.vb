' Declares two private Int32 constants, visible only inside this module.
Option Strict On
Option Explicit On

Module 帳票サービス提供証明書17作成

    Private Const xlExcel8 As Int32 = 56
    Private Const xlExcel9795 As Int32 = 43

End Module
