Partial Class 保険優先公費一覧
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Panel3.Controls.Add(Me.Panel66)
        Me.Panel3.Controls.Add(Me.Panel57)
        Me.Panel3.Controls.Add(Me.Panel48)
        Me.Panel3.Controls.Add(Me.Panel39)
        Me.Panel3.Controls.Add(Me.Panel21)
        Me.Panel3.Controls.Add(Me.Panel12)
        Me.Panel3.Controls.Add(Me.Panel164)
        Me.Panel3.Controls.Add(Me.Panel29)
        Me.Panel3.Controls.Add(Me.Panel155)
        Me.Panel3.Controls.Add(Me.Panel146)
        Me.Panel3.Controls.Add(Me.Panel137)
        Me.Panel3.Controls.Add(Me.Panel119)
        Me.Panel3.Controls.Add(Me.Panel110)
        Me.Panel3.Controls.Add(Me.Panel101)
        Me.Panel3.Controls.Add(Me.Panel92)
        Me.Panel3.Controls.Add(Me.Panel83)
        Me.Panel3.Controls.Add(Me.Panel74)
        Me.Panel3.Controls.Add(Me.Panel65)
        Me.Panel3.Controls.Add(Me.Panel56)
        Me.Panel3.Controls.Add(Me.Panel47)
        Me.Panel3.Controls.Add(Me.Panel38)
        Me.Panel3.Controls.Add(Me.Panel20)
        Me.Panel3.Controls.Add(Me.Panel11)
        Me.Panel3.Controls.Add(Me.Panel163)
        Me.Panel3.Controls.Add(Me.Panel28)
        Me.Panel3.Controls.Add(Me.Panel154)
        Me.Panel3.Controls.Add(Me.Panel145)
        Me.Panel3.Controls.Add(Me.Panel136)
        Me.Panel3.Controls.Add(Me.Panel118)
        Me.Panel3.Controls.Add(Me.Panel109)
        Me.Panel3.Controls.Add(Me.Panel100)
        Me.Panel3.Controls.Add(Me.Panel91)
        Me.Panel3.Controls.Add(Me.Panel82)
        Me.Panel3.Controls.Add(Me.Panel73)
        Me.Panel3.Controls.Add(Me.Panel64)
        Me.Panel3.Controls.Add(Me.Panel55)
        Me.Panel3.Controls.Add(Me.Panel46)
        Me.Panel3.Controls.Add(Me.Panel37)
        Me.Panel3.Controls.Add(Me.Panel19)
        Me.Panel3.Controls.Add(Me.Panel10)
        Me.Panel3.Controls.Add(Me.Panel162)
        Me.Panel3.Controls.Add(Me.Panel27)
        Me.Panel3.Controls.Add(Me.Panel153)
        Me.Panel3.Controls.Add(Me.Panel144)
        Me.Panel3.Controls.Add(Me.Panel135)
        Me.Panel3.Controls.Add(Me.Panel117)
        Me.Panel3.Controls.Add(Me.Panel108)
        Me.Panel3.Controls.Add(Me.Panel99)
        Me.Panel3.Controls.Add(Me.Panel90)
        Me.Panel3.Controls.Add(Me.Panel81)
        Me.Panel3.Controls.Add(Me.Panel72)
        Me.Panel3.Controls.Add(Me.Panel63)
        Me.Panel3.Controls.Add(Me.Panel54)
        Me.Panel3.Controls.Add(Me.Panel45)
        Me.Panel3.Controls.Add(Me.Panel36)
        Me.Panel3.Controls.Add(Me.Panel18)
        Me.Panel3.Controls.Add(Me.Panel9)
        Me.Panel3.Controls.Add(Me.Panel161)
        Me.Panel3.Controls.Add(Me.Panel26)
        Me.Panel3.Controls.Add(Me.Panel152)
        Me.Panel3.Controls.Add(Me.Panel143)
        Me.Panel3.Controls.Add(Me.Panel134)
        Me.Panel3.Controls.Add(Me.Panel116)
        Me.Panel3.Controls.Add(Me.Panel107)
        Me.Panel3.Controls.Add(Me.Panel98)
        Me.Panel3.Controls.Add(Me.Panel89)
        Me.Panel3.Controls.Add(Me.Panel80)
        Me.Panel3.Controls.Add(Me.Panel71)
        Me.Panel3.Controls.Add(Me.Panel62)
        Me.Panel3.Controls.Add(Me.Panel53)
        Me.Panel3.Controls.Add(Me.Panel44)
        Me.Panel3.Controls.Add(Me.Panel35)
        Me.Panel3.Controls.Add(Me.Panel17)
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Controls.Add(Me.Panel160)
        Me.Panel3.Controls.Add(Me.Panel25)
        Me.Panel3.Controls.Add(Me.Panel151)
        Me.Panel3.Controls.Add(Me.Panel142)
        Me.Panel3.Controls.Add(Me.Panel133)
        Me.Panel3.Controls.Add(Me.Panel115)
        Me.Panel3.Controls.Add(Me.Panel106)
        Me.Panel3.Controls.Add(Me.Panel97)
        Me.Panel3.Controls.Add(Me.Panel88)
        Me.Panel3.Controls.Add(Me.Panel79)
        Me.Panel3.Controls.Add(Me.Panel70)
        Me.Panel3.Controls.Add(Me.Panel61)
        Me.Panel3.Controls.Add(Me.Panel52)
        Me.Panel3.Controls.Add(Me.Panel43)
        Me.Panel3.Controls.Add(Me.Panel34)
        Me.Panel3.Controls.Add(Me.Panel16)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Panel159)
        Me.Panel3.Controls.Add(Me.Panel24)
        Me.Panel3.Controls.Add(Me.Panel150)
        Me.Panel3.Controls.Add(Me.Panel141)
        Me.Panel3.Controls.Add(Me.Panel132)
        Me.Panel3.Controls.Add(Me.Panel114)
        Me.Panel3.Controls.Add(Me.Panel105)
        Me.Panel3.Controls.Add(Me.Panel96)
        Me.Panel3.Controls.Add(Me.Panel87)
        Me.Panel3.Controls.Add(Me.Panel78)
        Me.Panel3.Controls.Add(Me.Panel69)
        Me.Panel3.Controls.Add(Me.Panel60)
        Me.Panel3.Controls.Add(Me.Panel51)
        Me.Panel3.Controls.Add(Me.Panel42)
        Me.Panel3.Controls.Add(Me.Panel33)
        Me.Panel3.Controls.Add(Me.Panel15)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Panel158)
        Me.Panel3.Controls.Add(Me.Panel23)
        Me.Panel3.Controls.Add(Me.Panel149)
        Me.Panel3.Controls.Add(Me.Panel140)
        Me.Panel3.Controls.Add(Me.Panel131)
        Me.Panel3.Controls.Add(Me.Panel113)
        Me.Panel3.Controls.Add(Me.Panel104)
        Me.Panel3.Controls.Add(Me.Panel95)
        Me.Panel3.Controls.Add(Me.Panel86)
        Me.Panel3.Controls.Add(Me.Panel77)
        Me.Panel3.Controls.Add(Me.Panel68)
        Me.Panel3.Controls.Add(Me.Panel59)
        Me.Panel3.Controls.Add(Me.Panel50)
        Me.Panel3.Controls.Add(Me.Panel41)
        Me.Panel3.Controls.Add(Me.Panel32)
        Me.Panel3.Controls.Add(Me.Panel14)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel157)
        Me.Panel3.Controls.Add(Me.Panel22)
        Me.Panel3.Controls.Add(Me.Panel148)
        Me.Panel3.Controls.Add(Me.Panel139)
        Me.Panel3.Controls.Add(Me.Panel130)
        Me.Panel3.Controls.Add(Me.Panel112)
        Me.Panel3.Controls.Add(Me.Panel103)
        Me.Panel3.Controls.Add(Me.Panel94)
        Me.Panel3.Controls.Add(Me.Panel85)
        Me.Panel3.Controls.Add(Me.Panel76)
        Me.Panel3.Controls.Add(Me.Panel67)
        Me.Panel3.Controls.Add(Me.Panel58)
        Me.Panel3.Controls.Add(Me.Panel49)
        Me.Panel3.Controls.Add(Me.Panel40)
        Me.Panel3.Controls.Add(Me.Panel31)
        Me.Panel3.Controls.Add(Me.Panel13)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(19, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1030, 1717)
        Me.Panel3.TabIndex = 0
        '
        'Panel156
        '
        Me.Panel156.BackColor = System.Drawing.SystemColors.Info
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel156.Controls.Add(Me.Label141)
        Me.Panel156.Location = New System.Drawing.Point(804, 1277)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(222, 183)
        Me.Panel156.TabIndex = 0
        '
        'Label141
        '
        Me.Label141.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(7, 5)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(202, 91)
        Me.Label141.TabIndex = 12
        Me.Label141.Text = "介護福祉施設サービス、地域密着型介護老人福祉施設サービス、通所介護、介護予防通所介護、短期入所生活介護、介護予防" & _
    "短期入所生活介護、認知症対応型通所介護及び介護予防認知症対応型通所介護"
        '
        'Panel147
        '
        Me.Panel147.BackColor = System.Drawing.SystemColors.Info
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel147.Controls.Add(Me.Label133)
        Me.Panel147.Location = New System.Drawing.Point(804, 1170)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(222, 107)
        Me.Panel147.TabIndex = 0
        '
        'Panel138
        '
        Me.Panel138.BackColor = System.Drawing.SystemColors.Info
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel138.Controls.Add(Me.Label125)
        Me.Panel138.Location = New System.Drawing.Point(804, 1117)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(222, 57)
        Me.Panel138.TabIndex = 0
        '
        'Panel120
        '
        Me.Panel120.BackColor = System.Drawing.SystemColors.Info
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel120.Controls.Add(Me.Label109)
        Me.Panel120.Location = New System.Drawing.Point(804, 1030)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(222, 87)
        Me.Panel120.TabIndex = 0
        '
        'Panel111
        '
        Me.Panel111.BackColor = System.Drawing.SystemColors.Info
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel111.Controls.Add(Me.Label101)
        Me.Panel111.Location = New System.Drawing.Point(804, 890)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(222, 140)
        Me.Panel111.TabIndex = 0
        '
        'Panel102
        '
        Me.Panel102.BackColor = System.Drawing.SystemColors.Info
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel102.Controls.Add(Me.Label93)
        Me.Panel102.Location = New System.Drawing.Point(804, 772)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(222, 118)
        Me.Panel102.TabIndex = 0
        '
        'Panel93
        '
        Me.Panel93.BackColor = System.Drawing.SystemColors.Info
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel93.Controls.Add(Me.Label85)
        Me.Panel93.Location = New System.Drawing.Point(805, 671)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(222, 101)
        Me.Panel93.TabIndex = 0
        '
        'Panel84
        '
        Me.Panel84.BackColor = System.Drawing.SystemColors.Info
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel84.Controls.Add(Me.Label77)
        Me.Panel84.Location = New System.Drawing.Point(805, 557)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(222, 114)
        Me.Panel84.TabIndex = 0
        '
        'Panel75
        '
        Me.Panel75.BackColor = System.Drawing.SystemColors.Info
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel75.Controls.Add(Me.Label69)
        Me.Panel75.Location = New System.Drawing.Point(804, 462)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(222, 95)
        Me.Panel75.TabIndex = 0
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.SystemColors.Info
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel66.Controls.Add(Me.Label61)
        Me.Panel66.Location = New System.Drawing.Point(805, 340)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(222, 124)
        Me.Panel66.TabIndex = 0
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.SystemColors.Info
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel57.Controls.Add(Me.Label53)
        Me.Panel57.Location = New System.Drawing.Point(805, 280)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(222, 62)
        Me.Panel57.TabIndex = 0
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.SystemColors.Info
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel48.Controls.Add(Me.Label45)
        Me.Panel48.Location = New System.Drawing.Point(805, 206)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(222, 75)
        Me.Panel48.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(5, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(208, 69)
        Me.Label45.TabIndex = 12
        Me.Label45.Text = "訪問看護、介護予防訪問看護、訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、医療機関の訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、医療機関の通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、医療機関の介護予防通所ﾘ" & _
    "ﾊﾋﾞﾘﾃｰｼｮﾝ及び介護療養施設サービス"
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.SystemColors.Info
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel39.Controls.Add(Me.Label37)
        Me.Panel39.Location = New System.Drawing.Point(805, 151)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(222, 57)
        Me.Panel39.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(7, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(202, 46)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "訪問看護、介護予防訪問看護"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.SystemColors.Info
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel21.Controls.Add(Me.Label21)
        Me.Panel21.Location = New System.Drawing.Point(804, 39)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(223, 113)
        Me.Panel21.TabIndex = 0
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.Label13)
        Me.Panel12.Location = New System.Drawing.Point(807, -2)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(221, 41)
        Me.Panel12.TabIndex = 0
        '
        'Panel164
        '
        Me.Panel164.BackColor = System.Drawing.SystemColors.Info
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel164.Controls.Add(Me.Label148)
        Me.Panel164.Location = New System.Drawing.Point(685, 1612)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(120, 57)
        Me.Panel164.TabIndex = 0
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.SystemColors.Info
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel29.Controls.Add(Me.Label28)
        Me.Panel29.Location = New System.Drawing.Point(684, 1460)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(120, 153)
        Me.Panel29.TabIndex = 0
        '
        'Panel155
        '
        Me.Panel155.BackColor = System.Drawing.SystemColors.Info
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel155.Controls.Add(Me.Label140)
        Me.Panel155.Location = New System.Drawing.Point(685, 1277)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(120, 183)
        Me.Panel155.TabIndex = 0
        '
        'Panel146
        '
        Me.Panel146.BackColor = System.Drawing.SystemColors.Info
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel146.Controls.Add(Me.Label132)
        Me.Panel146.Location = New System.Drawing.Point(685, 1170)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(120, 107)
        Me.Panel146.TabIndex = 0
        '
        'Panel137
        '
        Me.Panel137.BackColor = System.Drawing.SystemColors.Info
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel137.Controls.Add(Me.Label124)
        Me.Panel137.Location = New System.Drawing.Point(685, 1117)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(120, 57)
        Me.Panel137.TabIndex = 0
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(5, 6)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(107, 40)
        Me.Label124.TabIndex = 12
        Me.Label124.Text = "介護保険を優先、残りを全額公費"
        '
        'Panel119
        '
        Me.Panel119.BackColor = System.Drawing.SystemColors.Info
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel119.Controls.Add(Me.Label108)
        Me.Panel119.Location = New System.Drawing.Point(685, 1030)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(120, 87)
        Me.Panel119.TabIndex = 0
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(5, 6)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(107, 40)
        Me.Label108.TabIndex = 12
        Me.Label108.Text = "介護保険を優先、残りを全額公費"
        '
        'Panel110
        '
        Me.Panel110.BackColor = System.Drawing.SystemColors.Info
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel110.Controls.Add(Me.Label100)
        Me.Panel110.Location = New System.Drawing.Point(685, 890)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(120, 140)
        Me.Panel110.TabIndex = 0
        '
        'Panel101
        '
        Me.Panel101.BackColor = System.Drawing.SystemColors.Info
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel101.Controls.Add(Me.Label92)
        Me.Panel101.Location = New System.Drawing.Point(685, 772)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(120, 118)
        Me.Panel101.TabIndex = 0
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(5, 6)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(107, 40)
        Me.Label92.TabIndex = 12
        Me.Label92.Text = "介護保険を優先、残りを全額公費" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（※）"
        '
        'Panel92
        '
        Me.Panel92.BackColor = System.Drawing.SystemColors.Info
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel92.Controls.Add(Me.Label84)
        Me.Panel92.Location = New System.Drawing.Point(686, 671)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(120, 101)
        Me.Panel92.TabIndex = 0
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(5, 11)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(107, 40)
        Me.Label84.TabIndex = 12
        Me.Label84.Text = "介護保険を優先、残りを全額公費" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（※）"
        '
        'Panel83
        '
        Me.Panel83.BackColor = System.Drawing.SystemColors.Info
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel83.Controls.Add(Me.Label76)
        Me.Panel83.Location = New System.Drawing.Point(686, 557)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(120, 114)
        Me.Panel83.TabIndex = 0
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(5, 6)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(107, 40)
        Me.Label76.TabIndex = 12
        Me.Label76.Text = "同上"
        '
        'Panel74
        '
        Me.Panel74.BackColor = System.Drawing.SystemColors.Info
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel74.Controls.Add(Me.Label68)
        Me.Panel74.Location = New System.Drawing.Point(686, 462)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(120, 95)
        Me.Panel74.TabIndex = 0
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(5, 6)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(107, 40)
        Me.Label68.TabIndex = 12
        Me.Label68.Text = "介護保険優先利用者本人負担額がある（※）"
        '
        'Panel65
        '
        Me.Panel65.BackColor = System.Drawing.SystemColors.Info
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel65.Controls.Add(Me.Label60)
        Me.Panel65.Location = New System.Drawing.Point(686, 340)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(120, 124)
        Me.Panel65.TabIndex = 0
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(5, 6)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(107, 40)
        Me.Label60.TabIndex = 12
        Me.Label60.Text = "介護保険を優先、残りを全額公費（※）"
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.SystemColors.Info
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel56.Controls.Add(Me.Label52)
        Me.Panel56.Location = New System.Drawing.Point(686, 280)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(120, 62)
        Me.Panel56.TabIndex = 0
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(5, 7)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(107, 40)
        Me.Label52.TabIndex = 12
        Me.Label52.Text = "介護保険を優先、残りを全額公費（※）"
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.SystemColors.Info
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel47.Controls.Add(Me.Label44)
        Me.Panel47.Location = New System.Drawing.Point(686, 206)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(120, 75)
        Me.Panel47.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(5, 6)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(107, 40)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "介護保険を優先利用者本人負担額がある。"
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.SystemColors.Info
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel38.Controls.Add(Me.Label36)
        Me.Panel38.Location = New System.Drawing.Point(686, 151)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(120, 57)
        Me.Panel38.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(5, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(107, 40)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "介護保険を優先利用者本人負担額がある。"
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.SystemColors.Info
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Location = New System.Drawing.Point(686, 39)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(120, 113)
        Me.Panel20.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(4, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(107, 40)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "介護保険を優先し95%までを公費で負担する。"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.Label12)
        Me.Panel11.Location = New System.Drawing.Point(687, -1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(120, 41)
        Me.Panel11.TabIndex = 0
        '
        'Panel163
        '
        Me.Panel163.BackColor = System.Drawing.SystemColors.Info
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel163.Controls.Add(Me.Label147)
        Me.Panel163.Location = New System.Drawing.Point(584, 1611)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(101, 58)
        Me.Panel163.TabIndex = 0
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.SystemColors.Info
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.Label27)
        Me.Panel28.Location = New System.Drawing.Point(583, 1460)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(101, 154)
        Me.Panel28.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(37, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 12)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "100"
        '
        'Panel154
        '
        Me.Panel154.BackColor = System.Drawing.SystemColors.Info
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel154.Controls.Add(Me.Label139)
        Me.Panel154.Location = New System.Drawing.Point(584, 1277)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(101, 183)
        Me.Panel154.TabIndex = 0
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(37, 18)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(23, 12)
        Me.Label139.TabIndex = 12
        Me.Label139.Text = "100"
        '
        'Panel145
        '
        Me.Panel145.BackColor = System.Drawing.SystemColors.Info
        Me.Panel145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel145.Controls.Add(Me.Label131)
        Me.Panel145.Location = New System.Drawing.Point(584, 1170)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(101, 107)
        Me.Panel145.TabIndex = 0
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(37, 18)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(23, 12)
        Me.Label131.TabIndex = 12
        Me.Label131.Text = "100"
        '
        'Panel136
        '
        Me.Panel136.BackColor = System.Drawing.SystemColors.Info
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel136.Controls.Add(Me.Label123)
        Me.Panel136.Location = New System.Drawing.Point(584, 1117)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(101, 58)
        Me.Panel136.TabIndex = 0
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(37, 18)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(23, 12)
        Me.Label123.TabIndex = 12
        Me.Label123.Text = "100"
        '
        'Panel118
        '
        Me.Panel118.BackColor = System.Drawing.SystemColors.Info
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel118.Controls.Add(Me.Label107)
        Me.Panel118.Location = New System.Drawing.Point(584, 1030)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(101, 87)
        Me.Panel118.TabIndex = 0
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(37, 18)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(23, 12)
        Me.Label107.TabIndex = 12
        Me.Label107.Text = "100"
        '
        'Panel109
        '
        Me.Panel109.BackColor = System.Drawing.SystemColors.Info
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel109.Controls.Add(Me.Label99)
        Me.Panel109.Location = New System.Drawing.Point(584, 891)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(101, 140)
        Me.Panel109.TabIndex = 0
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(37, 18)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(23, 12)
        Me.Label99.TabIndex = 12
        Me.Label99.Text = "100"
        '
        'Panel100
        '
        Me.Panel100.BackColor = System.Drawing.SystemColors.Info
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel100.Controls.Add(Me.Label91)
        Me.Panel100.Location = New System.Drawing.Point(584, 773)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(101, 118)
        Me.Panel100.TabIndex = 0
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(37, 18)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(23, 12)
        Me.Label91.TabIndex = 12
        Me.Label91.Text = "100"
        '
        'Panel91
        '
        Me.Panel91.BackColor = System.Drawing.SystemColors.Info
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel91.Controls.Add(Me.Label83)
        Me.Panel91.Location = New System.Drawing.Point(585, 672)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(101, 101)
        Me.Panel91.TabIndex = 0
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(37, 18)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(23, 12)
        Me.Label83.TabIndex = 12
        Me.Label83.Text = "100"
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.SystemColors.Info
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel82.Controls.Add(Me.Label75)
        Me.Panel82.Location = New System.Drawing.Point(585, 558)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(101, 114)
        Me.Panel82.TabIndex = 0
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(37, 18)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(23, 12)
        Me.Label75.TabIndex = 12
        Me.Label75.Text = "100"
        '
        'Panel73
        '
        Me.Panel73.BackColor = System.Drawing.SystemColors.Info
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel73.Controls.Add(Me.Label67)
        Me.Panel73.Location = New System.Drawing.Point(585, 463)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(101, 95)
        Me.Panel73.TabIndex = 0
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(37, 18)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(23, 12)
        Me.Label67.TabIndex = 12
        Me.Label67.Text = "100"
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.SystemColors.Info
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel64.Controls.Add(Me.Label59)
        Me.Panel64.Location = New System.Drawing.Point(585, 340)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(101, 125)
        Me.Panel64.TabIndex = 0
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(37, 18)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(23, 12)
        Me.Label59.TabIndex = 12
        Me.Label59.Text = "100"
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.SystemColors.Info
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel55.Controls.Add(Me.Label51)
        Me.Panel55.Location = New System.Drawing.Point(585, 281)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(101, 62)
        Me.Panel55.TabIndex = 0
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(37, 18)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(23, 12)
        Me.Label51.TabIndex = 12
        Me.Label51.Text = "100"
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.SystemColors.Info
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel46.Controls.Add(Me.Label43)
        Me.Panel46.Location = New System.Drawing.Point(585, 206)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(101, 76)
        Me.Panel46.TabIndex = 0
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(37, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(23, 12)
        Me.Label43.TabIndex = 12
        Me.Label43.Text = "100"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.SystemColors.Info
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel37.Controls.Add(Me.Label35)
        Me.Panel37.Location = New System.Drawing.Point(585, 151)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(101, 58)
        Me.Panel37.TabIndex = 0
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(37, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 12)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "100"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.SystemColors.Info
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.Label19)
        Me.Panel19.Location = New System.Drawing.Point(585, 38)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(101, 113)
        Me.Panel19.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(42, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "95" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Location = New System.Drawing.Point(586, -1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(101, 41)
        Me.Panel10.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(28, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 27)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "公費の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "給付率" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel162
        '
        Me.Panel162.BackColor = System.Drawing.SystemColors.Info
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel162.Controls.Add(Me.Label146)
        Me.Panel162.Location = New System.Drawing.Point(461, 1612)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(124, 57)
        Me.Panel162.TabIndex = 0
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(36, 17)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(41, 12)
        Me.Label146.TabIndex = 12
        Me.Label146.Text = "介護券"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.SystemColors.Info
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel27.Controls.Add(Me.Label26)
        Me.Panel27.Location = New System.Drawing.Point(460, 1460)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(124, 153)
        Me.Panel27.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(39, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 12)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "介護券" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel153
        '
        Me.Panel153.BackColor = System.Drawing.SystemColors.Info
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel153.Controls.Add(Me.Label138)
        Me.Panel153.Location = New System.Drawing.Point(461, 1277)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(124, 183)
        Me.Panel153.TabIndex = 0
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(20, 17)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(82, 31)
        Me.Label138.TabIndex = 12
        Me.Label138.Text = "石綿健康被害     医療手帳　　　　　　　　　　　　　"
        '
        'Panel144
        '
        Me.Panel144.BackColor = System.Drawing.SystemColors.Info
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel144.Controls.Add(Me.Label130)
        Me.Panel144.Location = New System.Drawing.Point(461, 1171)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(124, 107)
        Me.Panel144.TabIndex = 0
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(20, 17)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(67, 33)
        Me.Label130.TabIndex = 12
        Me.Label130.Text = "　　被爆者     健康手帳　　　　　　　　　　　　　"
        '
        'Panel135
        '
        Me.Panel135.BackColor = System.Drawing.SystemColors.Info
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel135.Controls.Add(Me.Label122)
        Me.Panel135.Location = New System.Drawing.Point(461, 1118)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(124, 57)
        Me.Panel135.TabIndex = 0
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(34, 17)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(53, 12)
        Me.Label122.TabIndex = 12
        Me.Label122.Text = "受給者証"
        '
        'Panel117
        '
        Me.Panel117.BackColor = System.Drawing.SystemColors.Info
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel117.Controls.Add(Me.Label106)
        Me.Panel117.Location = New System.Drawing.Point(461, 1030)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(124, 87)
        Me.Panel117.TabIndex = 0
        '
        'Panel108
        '
        Me.Panel108.BackColor = System.Drawing.SystemColors.Info
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel108.Controls.Add(Me.Label98)
        Me.Panel108.Location = New System.Drawing.Point(461, 891)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(124, 140)
        Me.Panel108.TabIndex = 0
        '
        'Panel99
        '
        Me.Panel99.BackColor = System.Drawing.SystemColors.Info
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel99.Controls.Add(Me.Label90)
        Me.Panel99.Location = New System.Drawing.Point(461, 773)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(124, 118)
        Me.Panel99.TabIndex = 0
        '
        'Panel90
        '
        Me.Panel90.BackColor = System.Drawing.SystemColors.Info
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel90.Controls.Add(Me.Label82)
        Me.Panel90.Location = New System.Drawing.Point(461, 672)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(124, 101)
        Me.Panel90.TabIndex = 0
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.SystemColors.Info
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel81.Controls.Add(Me.Label74)
        Me.Panel81.Location = New System.Drawing.Point(461, 558)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(124, 114)
        Me.Panel81.TabIndex = 0
        '
        'Panel72
        '
        Me.Panel72.BackColor = System.Drawing.SystemColors.Info
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    End Sub

End Class
