Partial Module 様式第二保存2
    ''' <summary>
    ''' Module-level fields, so values persist between calls and start at zero.
    ''' </summary>
    Dim X As Integer
    Dim X01 As Integer
    Dim X02 As Integer
    Dim X03 As Integer
    Dim X04 As Integer
    Dim X1 As Integer
    Dim X2 As Integer
    Dim X3 As Integer
    Dim X4 As Integer
    Dim X6 As Integer
    Dim X7 As Integer
    Dim XT As Integer
    Dim XT1 As Integer
End Module
