Partial Module サービス提供票予防給付作成

    ''' <summary>
    ''' The サービス提供票 of a 予防給付 recipient. It is the same workbook as 帳票サービス提供票作成 builds: its
    ''' サービス提供票1 circles 要支援1/2, and its サービス提供票3 lists the preventive service codes (6*, 24–26, 34,
    ''' 35, 37, 39, 46, 74, 75) while rdb予防給付 is checked.
    ''' </summary>
    Public Sub サービス提供票()
        帳票サービス提供票作成.サービス提供票1()
        帳票サービス提供票作成.サービス提供票2()
        帳票サービス提供票作成.サービス提供票3()
    End Sub

    ''' <summary>
    ''' The サービス提供票別表 of a 予防給付 recipient: its lines are the month's service lines whatever their
    ''' codes, so it is the 別表 帳票サービス提供票作成 makes.
    ''' </summary>
    Public Sub サービス提供票別表()
        帳票サービス提供票作成.サービス提供票別表()
    End Sub

End Module
