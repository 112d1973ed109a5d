' Declares Excel file-save format codes as Integer constants, which are private to this module by
' default.
Partial Module 帳票サービス提供証明書1複数公費3作成
	'========================================================================================
	'Excel定数
	'========================================================================================
	'ファイル保存形式
	Const xlExcel8 As Integer = &H38
	Const xlExcel9795 As Integer = 43
End Module
