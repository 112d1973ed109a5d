Partial Module 様式第二の三保存2

    '使用する印字位置データのXはこれらの変数を加減算して設定。
    Private X As Integer      'ベース位置（用紙先頭）mm
    ''' <summary>
    ''' Offsets are added to or subtracted from X, so they share its millimetre unit; changing X
    ''' moves every field.
    ''' </summary>
    Private X01 As Integer    'レイアウト調整_介護保険被保険者番号枠
    Private X02 As Integer    'レイアウト調整_計上年月枠
    Private X03 As Integer    'レイアウト調整_氏名枠
    Private X04 As Integer    'レイアウト調整_保険者番号枠
    Private X1 As Integer     'レイアウト調整_実日数～国保連受理年月日（単独請求時（各サービス））
    Private X2 As Integer     'レイアウト調整_実日数～単位数（複数請求時）
    Private X3 As Integer     'レイアウト調整_摘要～過誤数量（複数請求時）
    Private X4 As Integer     '備考枠調整
    Private X6 As Integer     '連続シートNo
    Private X7 As Integer     '兼務人数
    Private XT As Integer     '兼務時用総件数印字（総数）
    Private XT1 As Integer    '兼務事務所別請求額印字

End Module
