Partial Module 様式第五の二保存1

    '横位置
    Private X As Long
    ''' <summary>
    ''' Module-level, so these values persist between calls and across partial files.
    ''' </summary>
    Private X1 As Long
    Private X2 As Long
    Private X3 As Long
    Private X4 As Long
    Private X5 As Long
    Private X6 As Long
    Private X7 As Long
    '横位置計算用
    Private XT As Long
    Private XT1 As Long


End Module
