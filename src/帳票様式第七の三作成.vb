' Shares constants across this partial module: Excel workbook format codes and the base folder
' path.
Partial Module 帳票様式第七の三作成

    'ファイル形式を指定する定数
    Const xlExcel8 As Integer = 56 'Excel97-2003ブック(*.xls)を指定
    Const xlExcel9795 As Integer = 43 'Excel5.0/95ブック(*.xls)を指定
    'テンプレートとデータベースのフォルダ
    Const パス As String = "C:\介護給付費請求業務体験版"

End Module
