' Holds two private integer constants, usable by any part of this partial module.
Partial Module 帳票サービス提供証明書19複数公費3作成
    '/*------------------------------------------------------------------------------*/
    'A0507で使用する定数定義
    Private Const xlExcel8 As Integer = 56
    Private Const xlExcel9795 As Integer = 43

End Module
