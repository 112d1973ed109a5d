' Holds integer Excel file-format constants shared across this partial module's files.
Imports jp.or.med.orca.jigyou_hokensya.Service

Partial Module 帳票様式第八複数公費3作成
    '20170704 
    Private Const xlExcel8 As Integer = 56 'XlFileFormat.xlExcel8 定数インスタンスを生成 (エクセル2003形式)
    Private Const xlExcel9795 As Integer = 43
End Module
