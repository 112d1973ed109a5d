' Declares private integer constants holding Excel file-format codes for this partial module.
Partial Module 帳票様式第三複数公費3作成

    'Excel出力関連
    Private Const xlExcel8 As Integer = 56    'ファイル形式を指定するための
    Private Const xlExcel9795 As Integer = 43 'ファイル形式を指定するための

End Module
