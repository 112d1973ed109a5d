Partial Public Class 保険優先公費一覧
    Inherits System.Windows.Forms.Form

    'メモ:  以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.Label66)
        Me.Panel72.Location = New System.Drawing.Point(461, 463)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(124, 95)
        Me.Panel72.TabIndex = 0
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.SystemColors.Info
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel63.Controls.Add(Me.Label58)
        Me.Panel63.Location = New System.Drawing.Point(461, 340)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(124, 124)
        Me.Panel63.TabIndex = 0
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.SystemColors.Info
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel54.Controls.Add(Me.Label50)
        Me.Panel54.Location = New System.Drawing.Point(461, 281)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(124, 62)
        Me.Panel54.TabIndex = 0
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.SystemColors.Info
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel45.Controls.Add(Me.Label42)
        Me.Panel45.Location = New System.Drawing.Point(461, 206)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(124, 75)
        Me.Panel45.TabIndex = 0
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(33, 17)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 12)
        Me.Label42.TabIndex = 12
        Me.Label42.Text = "受給者証"
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.SystemColors.Info
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel36.Controls.Add(Me.Label34)
        Me.Panel36.Location = New System.Drawing.Point(461, 152)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(124, 57)
        Me.Panel36.TabIndex = 0
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(33, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 12)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "受給者証"
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.SystemColors.Info
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.Label18)
        Me.Panel18.Location = New System.Drawing.Point(461, 39)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(124, 113)
        Me.Panel18.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(36, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "患者票"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Location = New System.Drawing.Point(462, -1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(124, 41)
        Me.Panel9.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(27, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "資格証明書"
        '
        'Panel161
        '
        Me.Panel161.BackColor = System.Drawing.SystemColors.Info
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel161.Controls.Add(Me.Label145)
        Me.Panel161.Location = New System.Drawing.Point(400, 1613)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(61, 56)
        Me.Panel161.TabIndex = 0
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(18, 10)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(17, 12)
        Me.Label145.TabIndex = 12
        Me.Label145.Text = "12"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.SystemColors.Info
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel26.Controls.Add(Me.Label25)
        Me.Panel26.Location = New System.Drawing.Point(399, 1461)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(61, 152)
        Me.Panel26.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(18, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "25"
        '
        'Panel152
        '
        Me.Panel152.BackColor = System.Drawing.SystemColors.Info
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel152.Controls.Add(Me.Label137)
        Me.Panel152.Location = New System.Drawing.Point(400, 1278)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(61, 183)
        Me.Panel152.TabIndex = 0
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.Location = New System.Drawing.Point(18, 10)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(17, 12)
        Me.Label137.TabIndex = 12
        Me.Label137.Text = "66"
        '
        'Panel143
        '
        Me.Panel143.BackColor = System.Drawing.SystemColors.Info
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel143.Controls.Add(Me.Label129)
        Me.Panel143.Location = New System.Drawing.Point(400, 1171)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(61, 107)
        Me.Panel143.TabIndex = 0
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(18, 10)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(17, 12)
        Me.Label129.TabIndex = 12
        Me.Label129.Text = "81"
        '
        'Panel134
        '
        Me.Panel134.BackColor = System.Drawing.SystemColors.Info
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel134.Controls.Add(Me.Label121)
        Me.Panel134.Location = New System.Drawing.Point(400, 1118)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(61, 56)
        Me.Panel134.TabIndex = 0
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(18, 10)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(17, 12)
        Me.Label121.TabIndex = 12
        Me.Label121.Text = "58"
        '
        'Panel116
        '
        Me.Panel116.BackColor = System.Drawing.SystemColors.Info
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel116.Controls.Add(Me.Label105)
        Me.Panel116.Location = New System.Drawing.Point(400, 1031)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(61, 87)
        Me.Panel116.TabIndex = 0
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(18, 10)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(17, 12)
        Me.Label105.TabIndex = 12
        Me.Label105.Text = "66"
        '
        'Panel107
        '
        Me.Panel107.BackColor = System.Drawing.SystemColors.Info
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel107.Controls.Add(Me.Label97)
        Me.Panel107.Location = New System.Drawing.Point(400, 891)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(61, 140)
        Me.Panel107.TabIndex = 0
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(18, 10)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(17, 12)
        Me.Label97.TabIndex = 12
        Me.Label97.Text = "87"
        '
        'Panel98
        '
        Me.Panel98.BackColor = System.Drawing.SystemColors.Info
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel98.Controls.Add(Me.Label89)
        Me.Panel98.Location = New System.Drawing.Point(400, 773)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(61, 118)
        Me.Panel98.TabIndex = 0
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(18, 10)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(17, 12)
        Me.Label89.TabIndex = 12
        Me.Label89.Text = "88"
        '
        'Panel89
        '
        Me.Panel89.BackColor = System.Drawing.SystemColors.Info
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel89.Controls.Add(Me.Label81)
        Me.Panel89.Location = New System.Drawing.Point(400, 672)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(61, 101)
        Me.Panel89.TabIndex = 0
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(18, 10)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(17, 12)
        Me.Label81.TabIndex = 12
        Me.Label81.Text = "88"
        '
        'Panel80
        '
        Me.Panel80.BackColor = System.Drawing.SystemColors.Info
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel80.Controls.Add(Me.Label73)
        Me.Panel80.Location = New System.Drawing.Point(400, 558)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(61, 114)
        Me.Panel80.TabIndex = 0
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(18, 10)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(17, 12)
        Me.Label73.TabIndex = 12
        Me.Label73.Text = "51"
        '
        'Panel71
        '
        Me.Panel71.BackColor = System.Drawing.SystemColors.Info
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel71.Controls.Add(Me.Label65)
        Me.Panel71.Location = New System.Drawing.Point(400, 463)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(61, 95)
        Me.Panel71.TabIndex = 0
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(18, 10)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(17, 12)
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "51"
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.SystemColors.Info
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel62.Controls.Add(Me.Label57)
        Me.Panel62.Location = New System.Drawing.Point(400, 341)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(61, 123)
        Me.Panel62.TabIndex = 0
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(18, 10)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(17, 12)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "86"
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.SystemColors.Info
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel53.Controls.Add(Me.Label49)
        Me.Panel53.Location = New System.Drawing.Point(400, 281)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(61, 62)
        Me.Panel53.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(18, 10)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 12)
        Me.Label49.TabIndex = 12
        Me.Label49.Text = "19"
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.SystemColors.Info
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel44.Controls.Add(Me.Label41)
        Me.Panel44.Location = New System.Drawing.Point(400, 207)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(61, 74)
        Me.Panel44.TabIndex = 0
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(18, 10)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(17, 12)
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "15"
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.SystemColors.Info
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel35.Controls.Add(Me.Label33)
        Me.Panel35.Location = New System.Drawing.Point(400, 152)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(61, 56)
        Me.Panel35.TabIndex = 0
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.SystemColors.Info
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.Label17)
        Me.Panel17.Location = New System.Drawing.Point(400, 40)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(61, 113)
        Me.Panel17.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Location = New System.Drawing.Point(401, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(61, 41)
        Me.Panel8.TabIndex = 0
        '
        'Panel160
        '
        Me.Panel160.BackColor = System.Drawing.SystemColors.Info
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel160.Controls.Add(Me.Label144)
        Me.Panel160.Location = New System.Drawing.Point(271, 1613)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(128, 56)
        Me.Panel160.TabIndex = 0
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.SystemColors.Info
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.Label24)
        Me.Panel25.Location = New System.Drawing.Point(270, 1461)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(128, 152)
        Me.Panel25.TabIndex = 0
        '
        'Panel151
        '
        Me.Panel151.BackColor = System.Drawing.SystemColors.Info
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel151.Controls.Add(Me.Label136)
        Me.Panel151.Location = New System.Drawing.Point(271, 1278)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(128, 183)
        Me.Panel151.TabIndex = 0
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(4, 6)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(118, 169)
        Me.Label136.TabIndex = 12
        Me.Label136.Text = "被爆者に対する介護福祉施設サービス等、地域密着型介護老人福祉施設サービス、通所介護、介護予防通所介護、短期入所生活、介護介護予防短期入所生活介護、認知症対応型通所介護、介護予防認知症対応型通所介護、小規模多機能型居宅介護及び介護予防小規模多機能型居宅介護"
        '
        'Panel142
        '
        Me.Panel142.BackColor = System.Drawing.SystemColors.Info
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel142.Controls.Add(Me.Label128)
        Me.Panel142.Location = New System.Drawing.Point(271, 1171)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(128, 107)
        Me.Panel142.TabIndex = 0
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(4, 6)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(118, 39)
        Me.Label128.TabIndex = 12
        Me.Label128.Text = "低所得者の被爆者に対する訪問介護、介護予防訪問介護"
        '
        'Panel133
        '
        Me.Panel133.BackColor = System.Drawing.SystemColors.Info
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel133.Controls.Add(Me.Label120)
        Me.Panel133.Location = New System.Drawing.Point(271, 1118)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(128, 56)
        Me.Panel133.TabIndex = 0
        '
        'Panel115
        '
        Me.Panel115.BackColor = System.Drawing.SystemColors.Info
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel115.Controls.Add(Me.Label104)
        Me.Panel115.Location = New System.Drawing.Point(271, 1031)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(128, 87)
        Me.Panel115.TabIndex = 0
        '
        'Panel106
        '
        Me.Panel106.BackColor = System.Drawing.SystemColors.Info
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel106.Controls.Add(Me.Label96)
        Me.Panel106.Location = New System.Drawing.Point(272, 891)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(128, 140)
        Me.Panel106.TabIndex = 0
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(4, 6)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(118, 39)
        Me.Label96.TabIndex = 12
        Me.Label96.Text = "茨城県神栖町におけるジフェニールアルシン酸の曝露に起因する疾病等の医療"
        '
        'Panel97
        '
        Me.Panel97.BackColor = System.Drawing.SystemColors.Info
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel97.Controls.Add(Me.Label88)
        Me.Panel97.Location = New System.Drawing.Point(272, 773)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(128, 118)
        Me.Panel97.TabIndex = 0
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(4, 6)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(118, 57)
        Me.Label88.TabIndex = 12
        Me.Label88.Text = "メチル水銀の曝露に起因するものでないことが明らかなものを除く疾病等に医療"
        '
        'Panel88
        '
        Me.Panel88.BackColor = System.Drawing.SystemColors.Info
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel88.Controls.Add(Me.Label80)
        Me.Panel88.Location = New System.Drawing.Point(272, 672)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(128, 101)
        Me.Panel88.TabIndex = 0
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(4, 6)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(118, 90)
        Me.Label80.TabIndex = 12
        Me.Label80.Text = "水俣病発生地域において過去に通常レベルを超えるメチル水銀の曝露を受けた可能性のある者における水俣病にもみられる症状に関する医療"
        '
        'Panel79
        '
        Me.Panel79.BackColor = System.Drawing.SystemColors.Info
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel79.Controls.Add(Me.Label72)
        Me.Panel79.Location = New System.Drawing.Point(272, 558)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(128, 114)
        Me.Panel79.TabIndex = 0
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(4, 6)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(118, 39)
        Me.Label72.TabIndex = 12
        Me.Label72.Text = "同上"
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.SystemColors.Info
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel70.Controls.Add(Me.Label64)
        Me.Panel70.Location = New System.Drawing.Point(272, 463)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(128, 95)
        Me.Panel70.TabIndex = 0
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(5, 6)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(118, 39)
        Me.Label64.TabIndex = 12
        Me.Label64.Text = "特定の疾患のみ"
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.SystemColors.Info
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel61.Controls.Add(Me.Label56)
        Me.Panel61.Location = New System.Drawing.Point(272, 341)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(128, 123)
        Me.Panel61.TabIndex = 0
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(4, 6)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(118, 69)
        Me.Label56.TabIndex = 12
        Me.Label56.Text = "被爆体験による精神的要因に基づく健康影響に関連する特定の精神疾患又は関連する身体化症状･心身症のみ"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.SystemColors.Info
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel52.Controls.Add(Me.Label48)
        Me.Panel52.Location = New System.Drawing.Point(272, 281)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(128, 62)
        Me.Panel52.TabIndex = 0
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(4, 6)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(118, 39)
        Me.Label48.TabIndex = 12
        Me.Label48.Text = "健康保険と同様(医療全般)"
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.SystemColors.Info
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel43.Controls.Add(Me.Label40)
        Me.Panel43.Location = New System.Drawing.Point(272, 207)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(128, 74)
        Me.Panel43.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(4, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(118, 39)
        Me.Label40.TabIndex = 12
        Me.Label40.Text = "身体障害者に対する更正医療（リハビリテーション)"
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.SystemColors.Info
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel34.Controls.Add(Me.Label32)
        Me.Panel34.Location = New System.Drawing.Point(272, 152)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(128, 56)
        Me.Panel34.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(4, 6)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(118, 39)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "通院による精神障害の医療"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.SystemColors.Info
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.Label16)
        Me.Panel16.Location = New System.Drawing.Point(272, 40)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(128, 113)
        Me.Panel16.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(5, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 39)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "結核に関する治療･検査等省令で定めるもの"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Location = New System.Drawing.Point(273, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(128, 41)
        Me.Panel7.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(32, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "給付対象"
        '
        'Panel159
        '
        Me.Panel159.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel159.Controls.Add(Me.Label143)
        Me.Panel159.Location = New System.Drawing.Point(152, 1613)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(120, 56)
        Me.Panel159.TabIndex = 0
        '
        'Label143
        '
        Me.Label143.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(5, 5)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(112, 42)
        Me.Label143.TabIndex = 12
        Me.Label143.Text = "生活保護法の｢介護扶助｣"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel24.Controls.Add(Me.Label23)
        Me.Panel24.Location = New System.Drawing.Point(151, 1461)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(120, 152)
        Me.Panel24.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(5, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 124)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "中国残留邦人等の円滑な帰国の促進及び永住帰国後の自立の支援に関する法律(平成19年法律第127号)　" & _
            "「介護支援給付」"
        '
        'Panel150
        '
        Me.Panel150.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel150.Controls.Add(Me.Label135)
        Me.Panel150.Location = New System.Drawing.Point(152, 1278)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(120, 183)
        Me.Panel150.TabIndex = 0
        '
        'Label135
        '
        Me.Label135.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(5, 5)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(106, 121)
        Me.Label135.TabIndex = 12
        Me.Label135.Text = "原爆被爆者の介護保険等利用者負担に対する助成事業について(平成12年3月17日健医発第476号厚生省保健医療" & _
            "局長通知) 　 「介護の給付」"
        '
        'Panel141
        '
        Me.Panel141.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel141.Controls.Add(Me.Label127)
        Me.Panel141.Location = New System.Drawing.Point(152, 1171)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(120, 107)
        Me.Panel141.TabIndex = 0
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(5, 5)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(106, 107)
        Me.Label127.TabIndex = 12
        Me.Label127.Text = "原爆被爆者の訪問介護利用者負担に対する助成事業について平成12年3月17日健医発第475号厚生省保健医療局長" & _
            "通知)　「介護の給付」"
        '
        'Panel132
        '
        Me.Panel132.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel132.Controls.Add(Me.Label119)
        Me.Panel132.Location = New System.Drawing.Point(152, 1118)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(120, 56)
        Me.Panel132.TabIndex = 0
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(5, 5)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(106, 42)
        Me.Label119.TabIndex = 12
        Me.Label119.Text = "特別対策（障害者施策)「全額免除」"
        '
        'Panel114
        '
        Me.Panel114.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel114.Controls.Add(Me.Label103)
        Me.Panel114.Location = New System.Drawing.Point(152, 1031)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(120, 87)
        Me.Panel114.TabIndex = 0
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(5, 5)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(106, 78)
        Me.Label103.TabIndex = 12
        Me.Label103.Text = "石綿による健康被害の救済に関する法律(平成18年法律第4号)　「指定疾病にかかる医療」"
        '
        'Panel105
        '
        Me.Panel105.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel105.Controls.Add(Me.Label95)
        Me.Panel105.Location = New System.Drawing.Point(153, 891)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(120, 140)
        Me.Panel105.TabIndex = 0
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(5, 5)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(106, 130)
        Me.Label95.TabIndex = 12
        Me.Label95.Text = "「茨城県神州町における有機ヒ素化合物による環境汚染及び健康被害のかかる緊急措置事業要綱」について(平成" & _
            "15年6月6日環保企発第6030606004号環境事務次官通知　「医療費に支給」"
        '
        'Panel96
        '
        Me.Panel96.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel96.Controls.Add(Me.Label87)
        Me.Panel96.Location = New System.Drawing.Point(154, 773)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(120, 118)
        Me.Panel96.TabIndex = 0
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(5, 5)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(106, 108)
        Me.Label87.TabIndex = 12
        Me.Label87.Text = "「メチル水銀の健康影響にかかる調査研究事業について」(平成17年5月24日環保企発第005524001号環境事務" & _
            "次官通知　「研究治療費の支給」"
        '
        'Panel87
        '
        Me.Panel87.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel87.Controls.Add(Me.Label79)
        Me.Panel87.Location = New System.Drawing.Point(154, 672)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(120, 101)
        Me.Panel87.TabIndex = 0
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(5, 5)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(106, 91)
        Me.Label79.TabIndex = 12
        Me.Label79.Text = "「水俣病総合対策費の国庫補助について](平成4年4月30日)環保業発第227号環境業務時間通知）「治療費及び研究" & _
            "治療費の支給」"
        '
        'Panel78
        '
        Me.Panel78.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel78.Controls.Add(Me.Label71)
        Me.Panel78.Location = New System.Drawing.Point(154, 558)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(120, 114)
        Me.Panel78.TabIndex = 0
        '
        'Panel69
        '
        Me.Panel69.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel69.Controls.Add(Me.Label63)
        Me.Panel69.Location = New System.Drawing.Point(153, 463)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(120, 95)
        Me.Panel69.TabIndex = 0
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(5, 5)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(106, 88)
        Me.Label63.TabIndex = 12
        Me.Label63.Text = "特定疾患治療研究事業について(昭和48年4月17日衛発第242号厚生省公衆衛生局長通知) " & _
            " 「治療研究に係わる医療の給付｣"
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel60.Controls.Add(Me.Label55)
        Me.Panel60.Location = New System.Drawing.Point(153, 341)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(120, 123)
        Me.Panel60.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(5, 5)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(106, 70)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "被爆体験者精神影響等調査研究等事業の実施について(平成14年4月1日健発第0401007号）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　"
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel51.Controls.Add(Me.Label47)
        Me.Panel51.Location = New System.Drawing.Point(153, 281)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(120, 62)
        Me.Panel51.TabIndex = 0
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(5, 5)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(106, 51)
        Me.Label47.TabIndex = 12
        Me.Label47.Text = "原子爆弾被爆者に対する法律(平成6年法律第117号)｢一般疾病医療費の給付｣"
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel42.Controls.Add(Me.Label39)
        Me.Panel42.Location = New System.Drawing.Point(153, 207)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(120, 74)
        Me.Panel42.TabIndex = 0
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(5, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(106, 42)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "障害者自立支援法 ｢更正医療」"
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel33.Controls.Add(Me.Label31)
        Me.Panel33.Location = New System.Drawing.Point(153, 152)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(120, 56)
        Me.Panel33.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(5, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 42)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "障害者自立支援法(平成17年法律第123号) 「通院医療」"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.Label15)
        Me.Panel15.Location = New System.Drawing.Point(154, 40)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(120, 113)
        Me.Panel15.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(5, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 84)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "感染症の予防及び感染症の患者に対する医療に関する法律(へ整10年法律第114号)　　｢一般患者に対する医療｣"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Location = New System.Drawing.Point(154, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(120, 41)
        Me.Panel6.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(29, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "制　度"
        '
        'Panel158
        '
        Me.Panel158.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel158.Controls.Add(Me.Label142)
        Me.Panel158.Location = New System.Drawing.Point(105, 1613)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(48, 55)
        Me.Panel158.TabIndex = 0
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(17, 11)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(17, 12)
        Me.Label142.TabIndex = 12
        Me.Label142.Text = "16"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel23.Controls.Add(Me.Label22)
        Me.Panel23.Location = New System.Drawing.Point(104, 1461)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(48, 151)
        Me.Panel23.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(17, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(17, 12)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "15"
        '
        'Panel149
        '
        Me.Panel149.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel149.Controls.Add(Me.Label134)
        Me.Panel149.Location = New System.Drawing.Point(105, 1279)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(48, 183)
        Me.Panel149.TabIndex = 0
        '
        'Panel140
        '
        Me.Panel140.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel140.Controls.Add(Me.Label126)
        Me.Panel140.Location = New System.Drawing.Point(105, 1171)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(48, 107)
        Me.Panel140.TabIndex = 0
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black

    End Sub

End Class
