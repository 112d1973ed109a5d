Partial Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Panel6.Controls.Add(Me.DayofWeek5)
        Me.Panel6.Controls.Add(Me.DayofWeek13)
        Me.Panel6.Controls.Add(Me.DayofWeek6)
        Me.Panel6.Controls.Add(Me.DayofWeek12)
        Me.Panel6.Controls.Add(Me.DayofWeek7)
        Me.Panel6.Controls.Add(Me.DayofWeek11)
        Me.Panel6.Controls.Add(Me.DayofWeek8)
        Me.Panel6.Controls.Add(Me.DayofWeek10)
        Me.Panel6.Controls.Add(Me.DayofWeek9)
        Me.Panel6.Controls.Add(Me.lbl計9)
        Me.Panel6.Controls.Add(Me.lbl計24)
        Me.Panel6.Controls.Add(Me.lbl計23)
        Me.Panel6.Controls.Add(Me.lbl計22)
        Me.Panel6.Controls.Add(Me.lbl計26)
        Me.Panel6.Controls.Add(Me.lbl計21)
        Me.Panel6.Controls.Add(Me.lbl計27)
        Me.Panel6.Controls.Add(Me.lbl計25)
        Me.Panel6.Controls.Add(Me.lbl計20)
        Me.Panel6.Controls.Add(Me.lbl計19)
        Me.Panel6.Controls.Add(Me.lbl計18)
        Me.Panel6.Controls.Add(Me.lbl計29)
        Me.Panel6.Controls.Add(Me.lbl計28)
        Me.Panel6.Controls.Add(Me.lbl計30)
        Me.Panel6.Controls.Add(Me.lbl計31)
        Me.Panel6.Controls.Add(Me.lbl計1)
        Me.Panel6.Controls.Add(Me.lbl計17)
        Me.Panel6.Controls.Add(Me.lbl計16)
        Me.Panel6.Controls.Add(Me.lbl計2)
        Me.Panel6.Controls.Add(Me.lbl計15)
        Me.Panel6.Controls.Add(Me.lbl計14)
        Me.Panel6.Controls.Add(Me.lbl計3)
        Me.Panel6.Controls.Add(Me.lbl計13)
        Me.Panel6.Controls.Add(Me.lbl計12)
        Me.Panel6.Controls.Add(Me.lbl計4)
        Me.Panel6.Controls.Add(Me.lbl計11)
        Me.Panel6.Controls.Add(Me.lbl計10)
        Me.Panel6.Controls.Add(Me.lbl計5)
        Me.Panel6.Controls.Add(Me.lbl計8)
        Me.Panel6.Controls.Add(Me.lbl計7)
        Me.Panel6.Controls.Add(Me.lbl計6)
        Me.Panel6.Controls.Add(Me.lbl15)
        Me.Panel6.Controls.Add(Me.lbl4)
        Me.Panel6.Controls.Add(Me.lbl31)
        Me.Panel6.Controls.Add(Me.lbl23)
        Me.Panel6.Controls.Add(Me.lbl14)
        Me.Panel6.Controls.Add(Me.lbl22)
        Me.Panel6.Controls.Add(Me.lbl30)
        Me.Panel6.Controls.Add(Me.lbl21)
        Me.Panel6.Controls.Add(Me.lbl13)
        Me.Panel6.Controls.Add(Me.lbl20)
        Me.Panel6.Controls.Add(Me.lbl29)
        Me.Panel6.Controls.Add(Me.lbl19)
        Me.Panel6.Controls.Add(Me.lbl12)
        Me.Panel6.Controls.Add(Me.lbl18)
        Me.Panel6.Controls.Add(Me.lbl28)
        Me.Panel6.Controls.Add(Me.lbl17)
        Me.Panel6.Controls.Add(Me.lbl11)
        Me.Panel6.Controls.Add(Me.lbl16)
        Me.Panel6.Controls.Add(Me.lbl27)
        Me.Panel6.Controls.Add(Me.lbl24)
        Me.Panel6.Controls.Add(Me.lbl10)
        Me.Panel6.Controls.Add(Me.lbl25)
        Me.Panel6.Controls.Add(Me.lbl26)
        Me.Panel6.Controls.Add(Me.lbl9)
        Me.Panel6.Controls.Add(Me.lbl5)
        Me.Panel6.Controls.Add(Me.lbl6)
        Me.Panel6.Controls.Add(Me.lbl8)
        Me.Panel6.Controls.Add(Me.lbl7)
        Me.Panel6.Controls.Add(Me.lbl3)
        Me.Panel6.Controls.Add(Me.lbl2)
        Me.Panel6.Controls.Add(Me.lbl1)
        Me.Panel6.Controls.Add(Me.ShapeContainer1)
        Me.Panel6.Location = New System.Drawing.Point(80, 153)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(806, 132)
        Me.Panel6.TabIndex = 8
        '
        'lbl実31
        '
        Me.lbl実31.AutoSize = True
        Me.lbl実31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実31.Location = New System.Drawing.Point(785, 108)
        Me.lbl実31.Name = "lbl実31"
        Me.lbl実31.Size = New System.Drawing.Size(0, 15)
        Me.lbl実31.TabIndex = 1
        '
        'lbl実6
        '
        Me.lbl実6.AutoSize = True
        Me.lbl実6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実6.Location = New System.Drawing.Point(136, 108)
        Me.lbl実6.Name = "lbl実6"
        Me.lbl実6.Size = New System.Drawing.Size(0, 15)
        Me.lbl実6.TabIndex = 1
        '
        'lbl実29
        '
        Me.lbl実29.AutoSize = True
        Me.lbl実29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実29.Location = New System.Drawing.Point(736, 108)
        Me.lbl実29.Name = "lbl実29"
        Me.lbl実29.Size = New System.Drawing.Size(0, 15)
        Me.lbl実29.TabIndex = 1
        '
        'lbl実9
        '
        Me.lbl実9.AutoSize = True
        Me.lbl実9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実9.Location = New System.Drawing.Point(214, 108)
        Me.lbl実9.Name = "lbl実9"
        Me.lbl実9.Size = New System.Drawing.Size(0, 15)
        Me.lbl実9.TabIndex = 1
        '
        'lbl実30
        '
        Me.lbl実30.AutoSize = True
        Me.lbl実30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実30.Location = New System.Drawing.Point(760, 108)
        Me.lbl実30.Name = "lbl実30"
        Me.lbl実30.Size = New System.Drawing.Size(0, 15)
        Me.lbl実30.TabIndex = 1
        '
        'lbl実8
        '
        Me.lbl実8.AutoSize = True
        Me.lbl実8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実8.Location = New System.Drawing.Point(188, 108)
        Me.lbl実8.Name = "lbl実8"
        Me.lbl実8.Size = New System.Drawing.Size(0, 15)
        Me.lbl実8.TabIndex = 1
        '
        'lbl実7
        '
        Me.lbl実7.AutoSize = True
        Me.lbl実7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実7.Location = New System.Drawing.Point(162, 108)
        Me.lbl実7.Name = "lbl実7"
        Me.lbl実7.Size = New System.Drawing.Size(0, 15)
        Me.lbl実7.TabIndex = 1
        '
        'lbl実11
        '
        Me.lbl実11.AutoSize = True
        Me.lbl実11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実11.Location = New System.Drawing.Point(266, 108)
        Me.lbl実11.Name = "lbl実11"
        Me.lbl実11.Size = New System.Drawing.Size(0, 15)
        Me.lbl実11.TabIndex = 1
        '
        'lbl実28
        '
        Me.lbl実28.AutoSize = True
        Me.lbl実28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実28.Location = New System.Drawing.Point(708, 108)
        Me.lbl実28.Name = "lbl実28"
        Me.lbl実28.Size = New System.Drawing.Size(0, 15)
        Me.lbl実28.TabIndex = 1
        '
        'lbl実5
        '
        Me.lbl実5.AutoSize = True
        Me.lbl実5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実5.Location = New System.Drawing.Point(110, 108)
        Me.lbl実5.Name = "lbl実5"
        Me.lbl実5.Size = New System.Drawing.Size(0, 15)
        Me.lbl実5.TabIndex = 1
        '
        'lbl実10
        '
        Me.lbl実10.AutoSize = True
        Me.lbl実10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実10.Location = New System.Drawing.Point(240, 108)
        Me.lbl実10.Name = "lbl実10"
        Me.lbl実10.Size = New System.Drawing.Size(0, 15)
        Me.lbl実10.TabIndex = 1
        '
        'lbl実12
        '
        Me.lbl実12.AutoSize = True
        Me.lbl実12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実12.Location = New System.Drawing.Point(292, 108)
        Me.lbl実12.Name = "lbl実12"
        Me.lbl実12.Size = New System.Drawing.Size(0, 15)
        Me.lbl実12.TabIndex = 1
        '
        'lbl実27
        '
        Me.lbl実27.AutoSize = True
        Me.lbl実27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実27.Location = New System.Drawing.Point(682, 108)
        Me.lbl実27.Name = "lbl実27"
        Me.lbl実27.Size = New System.Drawing.Size(0, 15)
        Me.lbl実27.TabIndex = 1
        '
        'lbl実4
        '
        Me.lbl実4.AutoSize = True
        Me.lbl実4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実4.Location = New System.Drawing.Point(84, 108)
        Me.lbl実4.Name = "lbl実4"
        Me.lbl実4.Size = New System.Drawing.Size(0, 15)
        Me.lbl実4.TabIndex = 1
        '
        'lbl実22
        '
        Me.lbl実22.AutoSize = True
        Me.lbl実22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実22.Location = New System.Drawing.Point(552, 108)
        Me.lbl実22.Name = "lbl実22"
        Me.lbl実22.Size = New System.Drawing.Size(0, 15)
        Me.lbl実22.TabIndex = 1
        '
        'lbl実3
        '
        Me.lbl実3.AutoSize = True
        Me.lbl実3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実3.Location = New System.Drawing.Point(58, 108)
        Me.lbl実3.Name = "lbl実3"
        Me.lbl実3.Size = New System.Drawing.Size(0, 15)
        Me.lbl実3.TabIndex = 1
        '
        'lbl実26
        '
        Me.lbl実26.AutoSize = True
        Me.lbl実26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実26.Location = New System.Drawing.Point(656, 108)
        Me.lbl実26.Name = "lbl実26"
        Me.lbl実26.Size = New System.Drawing.Size(0, 15)
        Me.lbl実26.TabIndex = 1
        '
        'lbl実2
        '
        Me.lbl実2.AutoSize = True
        Me.lbl実2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実2.Location = New System.Drawing.Point(32, 108)
        Me.lbl実2.Name = "lbl実2"
        Me.lbl実2.Size = New System.Drawing.Size(0, 15)
        Me.lbl実2.TabIndex = 1
        '
        'lbl実23
        '
        Me.lbl実23.AutoSize = True
        Me.lbl実23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実23.Location = New System.Drawing.Point(578, 108)
        Me.lbl実23.Name = "lbl実23"
        Me.lbl実23.Size = New System.Drawing.Size(0, 15)
        Me.lbl実23.TabIndex = 1
        '
        'lbl実1
        '
        Me.lbl実1.AutoSize = True
        Me.lbl実1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実1.Location = New System.Drawing.Point(6, 108)
        Me.lbl実1.Name = "lbl実1"
        Me.lbl実1.Size = New System.Drawing.Size(0, 15)
        Me.lbl実1.TabIndex = 1
        '
        'lbl実25
        '
        Me.lbl実25.AutoSize = True
        Me.lbl実25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実25.Location = New System.Drawing.Point(630, 108)
        Me.lbl実25.Name = "lbl実25"
        Me.lbl実25.Size = New System.Drawing.Size(0, 15)
        Me.lbl実25.TabIndex = 1
        '
        'lbl実13
        '
        Me.lbl実13.AutoSize = True
        Me.lbl実13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実13.Location = New System.Drawing.Point(318, 108)
        Me.lbl実13.Name = "lbl実13"
        Me.lbl実13.Size = New System.Drawing.Size(0, 15)
        Me.lbl実13.TabIndex = 1
        '
        'lbl実24
        '
        Me.lbl実24.AutoSize = True
        Me.lbl実24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実24.Location = New System.Drawing.Point(604, 108)
        Me.lbl実24.Name = "lbl実24"
        Me.lbl実24.Size = New System.Drawing.Size(0, 15)
        Me.lbl実24.TabIndex = 1
        '
        'lbl実16
        '
        Me.lbl実16.AutoSize = True
        Me.lbl実16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実16.Location = New System.Drawing.Point(396, 108)
        Me.lbl実16.Name = "lbl実16"
        Me.lbl実16.Size = New System.Drawing.Size(0, 15)
        Me.lbl実16.TabIndex = 1
        '
        'lbl実15
        '
        Me.lbl実15.AutoSize = True
        Me.lbl実15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実15.Location = New System.Drawing.Point(370, 108)
        Me.lbl実15.Name = "lbl実15"
        Me.lbl実15.Size = New System.Drawing.Size(0, 15)
        Me.lbl実15.TabIndex = 1
        '
        'lbl実17
        '
        Me.lbl実17.AutoSize = True
        Me.lbl実17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実17.Location = New System.Drawing.Point(422, 108)
        Me.lbl実17.Name = "lbl実17"
        Me.lbl実17.Size = New System.Drawing.Size(0, 15)
        Me.lbl実17.TabIndex = 1
        '
        'lbl実14
        '
        Me.lbl実14.AutoSize = True
        Me.lbl実14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実14.Location = New System.Drawing.Point(344, 108)
        Me.lbl実14.Name = "lbl実14"
        Me.lbl実14.Size = New System.Drawing.Size(0, 15)
        Me.lbl実14.TabIndex = 1
        '
        'lbl実18
        '
        Me.lbl実18.AutoSize = True
        Me.lbl実18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実18.Location = New System.Drawing.Point(448, 108)
        Me.lbl実18.Name = "lbl実18"
        Me.lbl実18.Size = New System.Drawing.Size(0, 15)
        Me.lbl実18.TabIndex = 1
        '
        'lbl実19
        '
        Me.lbl実19.AutoSize = True
        Me.lbl実19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実19.Location = New System.Drawing.Point(474, 108)
        Me.lbl実19.Name = "lbl実19"
        Me.lbl実19.Size = New System.Drawing.Size(0, 15)
        Me.lbl実19.TabIndex = 1
        '
        'lbl実21
        '
        Me.lbl実21.AutoSize = True
        Me.lbl実21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実21.Location = New System.Drawing.Point(526, 108)
        Me.lbl実21.Name = "lbl実21"
        Me.lbl実21.Size = New System.Drawing.Size(0, 15)
        Me.lbl実21.TabIndex = 1
        '
        'lbl実20
        '
        Me.lbl実20.AutoSize = True
        Me.lbl実20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl実20.Location = New System.Drawing.Point(500, 108)
        Me.lbl実20.Name = "lbl実20"
        Me.lbl実20.Size = New System.Drawing.Size(0, 15)
        Me.lbl実20.TabIndex = 1
        '
        'DayofWeek30
        '
        Me.DayofWeek30.AutoSize = True
        Me.DayofWeek30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek30.Location = New System.Drawing.Point(760, 44)
        Me.DayofWeek30.Name = "DayofWeek30"
        Me.DayofWeek30.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek30.TabIndex = 1
        '
        'DayofWeek24
        '
        Me.DayofWeek24.AutoSize = True
        Me.DayofWeek24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek24.Location = New System.Drawing.Point(604, 44)
        Me.DayofWeek24.Name = "DayofWeek24"
        Me.DayofWeek24.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek24.TabIndex = 1
        '
        'DayofWeek23
        '
        Me.DayofWeek23.AutoSize = True
        Me.DayofWeek23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek23.Location = New System.Drawing.Point(578, 44)
        Me.DayofWeek23.Name = "DayofWeek23"
        Me.DayofWeek23.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek23.TabIndex = 1
        '
        'DayofWeek22
        '
        Me.DayofWeek22.AutoSize = True
        Me.DayofWeek22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek22.Location = New System.Drawing.Point(552, 44)
        Me.DayofWeek22.Name = "DayofWeek22"
        Me.DayofWeek22.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek22.TabIndex = 1
        '
        'DayofWeek26
        '
        Me.DayofWeek26.AutoSize = True
        Me.DayofWeek26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek26.Location = New System.Drawing.Point(656, 44)
        Me.DayofWeek26.Name = "DayofWeek26"
        Me.DayofWeek26.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek26.TabIndex = 1
        '
        'DayofWeek21
        '
        Me.DayofWeek21.AutoSize = True
        Me.DayofWeek21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek21.Location = New System.Drawing.Point(526, 44)
        Me.DayofWeek21.Name = "DayofWeek21"
        Me.DayofWeek21.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek21.TabIndex = 1
        '
        'DayofWeek27
        '
        Me.DayofWeek27.AutoSize = True
        Me.DayofWeek27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek27.Location = New System.Drawing.Point(682, 44)
        Me.DayofWeek27.Name = "DayofWeek27"
        Me.DayofWeek27.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek27.TabIndex = 1
        '
        'DayofWeek25
        '
        Me.DayofWeek25.AutoSize = True
        Me.DayofWeek25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek25.Location = New System.Drawing.Point(630, 44)
        Me.DayofWeek25.Name = "DayofWeek25"
        Me.DayofWeek25.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek25.TabIndex = 1
        '
        'DayofWeek20
        '
        Me.DayofWeek20.AutoSize = True
        Me.DayofWeek20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek20.Location = New System.Drawing.Point(500, 44)
        Me.DayofWeek20.Name = "DayofWeek20"
        Me.DayofWeek20.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek20.TabIndex = 1
        '
        'DayofWeek19
        '
        Me.DayofWeek19.AutoSize = True
        Me.DayofWeek19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek19.Location = New System.Drawing.Point(474, 44)
        Me.DayofWeek19.Name = "DayofWeek19"
        Me.DayofWeek19.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek19.TabIndex = 1
        '
        'DayofWeek18
        '
        Me.DayofWeek18.AutoSize = True
        Me.DayofWeek18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek18.Location = New System.Drawing.Point(448, 44)
        Me.DayofWeek18.Name = "DayofWeek18"
        Me.DayofWeek18.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek18.TabIndex = 1
        '
        'DayofWeek29
        '
        Me.DayofWeek29.AutoSize = True
        Me.DayofWeek29.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek29.Location = New System.Drawing.Point(734, 44)
        Me.DayofWeek29.Name = "DayofWeek29"
        Me.DayofWeek29.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek29.TabIndex = 1
        '
        'DayofWeek28
        '
        Me.DayofWeek28.AutoSize = True
        Me.DayofWeek28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek28.Location = New System.Drawing.Point(708, 44)
        Me.DayofWeek28.Name = "DayofWeek28"
        Me.DayofWeek28.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek28.TabIndex = 1
        '
        'DayofWeek31
        '
        Me.DayofWeek31.AutoSize = True
        Me.DayofWeek31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek31.Location = New System.Drawing.Point(786, 44)
        Me.DayofWeek31.Name = "DayofWeek31"
        Me.DayofWeek31.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek31.TabIndex = 1
        '
        'DayofWeek1
        '
        Me.DayofWeek1.AutoSize = True
        Me.DayofWeek1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek1.Location = New System.Drawing.Point(6, 44)
        Me.DayofWeek1.Name = "DayofWeek1"
        Me.DayofWeek1.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek1.TabIndex = 1
        '
        'DayofWeek17
        '
        Me.DayofWeek17.AutoSize = True
        Me.DayofWeek17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek17.Location = New System.Drawing.Point(422, 44)
        Me.DayofWeek17.Name = "DayofWeek17"
        Me.DayofWeek17.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek17.TabIndex = 1
        '
        'DayofWeek2
        '
        Me.DayofWeek2.AutoSize = True
        Me.DayofWeek2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek2.Location = New System.Drawing.Point(32, 44)
        Me.DayofWeek2.Name = "DayofWeek2"
        Me.DayofWeek2.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek2.TabIndex = 1
        '
        'DayofWeek16
        '
        Me.DayofWeek16.AutoSize = True
        Me.DayofWeek16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek16.Location = New System.Drawing.Point(396, 44)
        Me.DayofWeek16.Name = "DayofWeek16"
        Me.DayofWeek16.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek16.TabIndex = 1
        '
        'DayofWeek3
        '
        Me.DayofWeek3.AutoSize = True
        Me.DayofWeek3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek3.Location = New System.Drawing.Point(58, 44)
        Me.DayofWeek3.Name = "DayofWeek3"
        Me.DayofWeek3.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek3.TabIndex = 1
        '
        'DayofWeek15
        '
        Me.DayofWeek15.AutoSize = True
        Me.DayofWeek15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek15.Location = New System.Drawing.Point(370, 44)
        Me.DayofWeek15.Name = "DayofWeek15"
        Me.DayofWeek15.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek15.TabIndex = 1
        '
        'DayofWeek4
        '
        Me.DayofWeek4.AutoSize = True
        Me.DayofWeek4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek4.Location = New System.Drawing.Point(84, 44)
        Me.DayofWeek4.Name = "DayofWeek4"
        Me.DayofWeek4.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek4.TabIndex = 1
        '
        'DayofWeek14
        '
        Me.DayofWeek14.AutoSize = True
        Me.DayofWeek14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek14.Location = New System.Drawing.Point(344, 44)
        Me.DayofWeek14.Name = "DayofWeek14"
        Me.DayofWeek14.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek14.TabIndex = 1
        '
        'DayofWeek5
        '
        Me.DayofWeek5.AutoSize = True
        Me.DayofWeek5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek5.Location = New System.Drawing.Point(110, 44)
        Me.DayofWeek5.Name = "DayofWeek5"
        Me.DayofWeek5.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek5.TabIndex = 1
        '
        'DayofWeek13
        '
        Me.DayofWeek13.AutoSize = True
        Me.DayofWeek13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek13.Location = New System.Drawing.Point(318, 44)
        Me.DayofWeek13.Name = "DayofWeek13"
        Me.DayofWeek13.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek13.TabIndex = 1
        '
        'DayofWeek6
        '
        Me.DayofWeek6.AutoSize = True
        Me.DayofWeek6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek6.Location = New System.Drawing.Point(136, 44)
        Me.DayofWeek6.Name = "DayofWeek6"
        Me.DayofWeek6.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek6.TabIndex = 1
        '
        'DayofWeek12
        '
        Me.DayofWeek12.AutoSize = True
        Me.DayofWeek12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek12.Location = New System.Drawing.Point(292, 44)
        Me.DayofWeek12.Name = "DayofWeek12"
        Me.DayofWeek12.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek12.TabIndex = 1
        '
        'DayofWeek7
        '
        Me.DayofWeek7.AutoSize = True
        Me.DayofWeek7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek7.Location = New System.Drawing.Point(162, 44)
        Me.DayofWeek7.Name = "DayofWeek7"
        Me.DayofWeek7.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek7.TabIndex = 1
        '
        'DayofWeek11
        '
        Me.DayofWeek11.AutoSize = True
        Me.DayofWeek11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek11.Location = New System.Drawing.Point(266, 44)
        Me.DayofWeek11.Name = "DayofWeek11"
        Me.DayofWeek11.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek11.TabIndex = 1
        '
        'DayofWeek8
        '
        Me.DayofWeek8.AutoSize = True
        Me.DayofWeek8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek8.Location = New System.Drawing.Point(188, 44)
        Me.DayofWeek8.Name = "DayofWeek8"
        Me.DayofWeek8.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek8.TabIndex = 1
        '
        'DayofWeek10
        '
        Me.DayofWeek10.AutoSize = True
        Me.DayofWeek10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek10.Location = New System.Drawing.Point(240, 44)
        Me.DayofWeek10.Name = "DayofWeek10"
        Me.DayofWeek10.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek10.TabIndex = 1
        '
        'DayofWeek9
        '
        Me.DayofWeek9.AutoSize = True
        Me.DayofWeek9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DayofWeek9.Location = New System.Drawing.Point(214, 44)
        Me.DayofWeek9.Name = "DayofWeek9"
        Me.DayofWeek9.Size = New System.Drawing.Size(0, 13)
        Me.DayofWeek9.TabIndex = 1
        '
        'lbl計9
        '
        Me.lbl計9.AutoSize = True
        Me.lbl計9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計9.Location = New System.Drawing.Point(214, 75)
        Me.lbl計9.Name = "lbl計9"
        Me.lbl計9.Size = New System.Drawing.Size(0, 15)
        Me.lbl計9.TabIndex = 1
        '
        'lbl計24
        '
        Me.lbl計24.AutoSize = True
        Me.lbl計24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計24.Location = New System.Drawing.Point(604, 75)
        Me.lbl計24.Name = "lbl計24"
        Me.lbl計24.Size = New System.Drawing.Size(0, 15)
        Me.lbl計24.TabIndex = 1
        '
        'lbl計23
        '
        Me.lbl計23.AutoSize = True
        Me.lbl計23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計23.Location = New System.Drawing.Point(578, 75)
        Me.lbl計23.Name = "lbl計23"
        Me.lbl計23.Size = New System.Drawing.Size(0, 15)
        Me.lbl計23.TabIndex = 1
        '
        'lbl計22
        '
        Me.lbl計22.AutoSize = True
        Me.lbl計22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計22.Location = New System.Drawing.Point(552, 75)
        Me.lbl計22.Name = "lbl計22"
        Me.lbl計22.Size = New System.Drawing.Size(0, 15)
        Me.lbl計22.TabIndex = 1
        '
        'lbl計26
        '
        Me.lbl計26.AutoSize = True
        Me.lbl計26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計26.Location = New System.Drawing.Point(656, 75)
        Me.lbl計26.Name = "lbl計26"
        Me.lbl計26.Size = New System.Drawing.Size(0, 15)
        Me.lbl計26.TabIndex = 1
        '
        'lbl計21
        '
        Me.lbl計21.AutoSize = True
        Me.lbl計21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計21.Location = New System.Drawing.Point(526, 75)
        Me.lbl計21.Name = "lbl計21"
        Me.lbl計21.Size = New System.Drawing.Size(0, 15)
        Me.lbl計21.TabIndex = 1
        '
        'lbl計27
        '
        Me.lbl計27.AutoSize = True
        Me.lbl計27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計27.Location = New System.Drawing.Point(682, 75)
        Me.lbl計27.Name = "lbl計27"
        Me.lbl計27.Size = New System.Drawing.Size(0, 15)
        Me.lbl計27.TabIndex = 1
        '
        'lbl計25
        '
        Me.lbl計25.AutoSize = True
        Me.lbl計25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計25.Location = New System.Drawing.Point(630, 75)
        Me.lbl計25.Name = "lbl計25"
        Me.lbl計25.Size = New System.Drawing.Size(0, 15)
        Me.lbl計25.TabIndex = 1
        '
        'lbl計20
        '
        Me.lbl計20.AutoSize = True
        Me.lbl計20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計20.Location = New System.Drawing.Point(500, 75)
        Me.lbl計20.Name = "lbl計20"
        Me.lbl計20.Size = New System.Drawing.Size(0, 15)
        Me.lbl計20.TabIndex = 1
        '
        'lbl計19
        '
        Me.lbl計19.AutoSize = True
        Me.lbl計19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計19.Location = New System.Drawing.Point(474, 75)
        Me.lbl計19.Name = "lbl計19"
        Me.lbl計19.Size = New System.Drawing.Size(0, 15)
        Me.lbl計19.TabIndex = 1
        '
        'lbl計18
        '
        Me.lbl計18.AutoSize = True
        Me.lbl計18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計18.Location = New System.Drawing.Point(448, 75)
        Me.lbl計18.Name = "lbl計18"
        Me.lbl計18.Size = New System.Drawing.Size(0, 15)
        Me.lbl計18.TabIndex = 1
        '
        'lbl計29
        '
        Me.lbl計29.AutoSize = True
        Me.lbl計29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計29.Location = New System.Drawing.Point(734, 75)
        Me.lbl計29.Name = "lbl計29"
        Me.lbl計29.Size = New System.Drawing.Size(0, 15)
        Me.lbl計29.TabIndex = 1
        '
        'lbl計28
        '
        Me.lbl計28.AutoSize = True
        Me.lbl計28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計28.Location = New System.Drawing.Point(708, 75)
        Me.lbl計28.Name = "lbl計28"
        Me.lbl計28.Size = New System.Drawing.Size(0, 15)
        Me.lbl計28.TabIndex = 1
        '
        'lbl計30
        '
        Me.lbl計30.AutoSize = True
        Me.lbl計30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計30.Location = New System.Drawing.Point(760, 75)
        Me.lbl計30.Name = "lbl計30"
        Me.lbl計30.Size = New System.Drawing.Size(0, 15)
        Me.lbl計30.TabIndex = 1
        '
        'lbl計31
        '
        Me.lbl計31.AutoSize = True
        Me.lbl計31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計31.Location = New System.Drawing.Point(785, 75)
        Me.lbl計31.Name = "lbl計31"
        Me.lbl計31.Size = New System.Drawing.Size(0, 15)
        Me.lbl計31.TabIndex = 1
        '
        'lbl計1
        '
        Me.lbl計1.AutoSize = True
        Me.lbl計1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計1.Location = New System.Drawing.Point(6, 75)
        Me.lbl計1.Name = "lbl計1"
        Me.lbl計1.Size = New System.Drawing.Size(0, 15)
        Me.lbl計1.TabIndex = 1
        '
        'lbl計17
        '
        Me.lbl計17.AutoSize = True
        Me.lbl計17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計17.Location = New System.Drawing.Point(422, 75)
        Me.lbl計17.Name = "lbl計17"
        Me.lbl計17.Size = New System.Drawing.Size(0, 15)
        Me.lbl計17.TabIndex = 1
        '
        'lbl計16
        '
        Me.lbl計16.AutoSize = True
        Me.lbl計16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計16.Location = New System.Drawing.Point(396, 75)
        Me.lbl計16.Name = "lbl計16"
        Me.lbl計16.Size = New System.Drawing.Size(0, 15)
        Me.lbl計16.TabIndex = 1
        '
        'lbl計2
        '
        Me.lbl計2.AutoSize = True
        Me.lbl計2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計2.Location = New System.Drawing.Point(32, 75)
        Me.lbl計2.Name = "lbl計2"
        Me.lbl計2.Size = New System.Drawing.Size(0, 15)
        Me.lbl計2.TabIndex = 1
        '
        'lbl計15
        '
        Me.lbl計15.AutoSize = True
        Me.lbl計15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計15.Location = New System.Drawing.Point(370, 75)
        Me.lbl計15.Name = "lbl計15"
        Me.lbl計15.Size = New System.Drawing.Size(0, 15)
        Me.lbl計15.TabIndex = 1
        '
        'lbl計14
        '
        Me.lbl計14.AutoSize = True
        Me.lbl計14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計14.Location = New System.Drawing.Point(344, 75)
        Me.lbl計14.Name = "lbl計14"
        Me.lbl計14.Size = New System.Drawing.Size(0, 15)
        Me.lbl計14.TabIndex = 1
        '
        'lbl計3
        '
        Me.lbl計3.AutoSize = True
        Me.lbl計3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計3.Location = New System.Drawing.Point(58, 75)
        Me.lbl計3.Name = "lbl計3"
        Me.lbl計3.Size = New System.Drawing.Size(0, 15)
        Me.lbl計3.TabIndex = 1
        '
        'lbl計13
        '
        Me.lbl計13.AutoSize = True
        Me.lbl計13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計13.Location = New System.Drawing.Point(318, 75)
        Me.lbl計13.Name = "lbl計13"
        Me.lbl計13.Size = New System.Drawing.Size(0, 15)
        Me.lbl計13.TabIndex = 1
        '
        'lbl計12
        '
        Me.lbl計12.AutoSize = True
        Me.lbl計12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計12.Location = New System.Drawing.Point(293, 75)
        Me.lbl計12.Name = "lbl計12"
        Me.lbl計12.Size = New System.Drawing.Size(0, 15)
        Me.lbl計12.TabIndex = 1
        '
        'lbl計4
        '
        Me.lbl計4.AutoSize = True
        Me.lbl計4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計4.Location = New System.Drawing.Point(84, 75)
        Me.lbl計4.Name = "lbl計4"
        Me.lbl計4.Size = New System.Drawing.Size(0, 15)
        Me.lbl計4.TabIndex = 1
        '
        'lbl計11
        '
        Me.lbl計11.AutoSize = True
        Me.lbl計11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計11.Location = New System.Drawing.Point(266, 75)
        Me.lbl計11.Name = "lbl計11"
        Me.lbl計11.Size = New System.Drawing.Size(0, 15)
        Me.lbl計11.TabIndex = 1
        '
        'lbl計10
        '
        Me.lbl計10.AutoSize = True
        Me.lbl計10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計10.Location = New System.Drawing.Point(240, 75)
        Me.lbl計10.Name = "lbl計10"
        Me.lbl計10.Size = New System.Drawing.Size(0, 15)
        Me.lbl計10.TabIndex = 1
        '
        'lbl計5
        '
        Me.lbl計5.AutoSize = True
        Me.lbl計5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計5.Location = New System.Drawing.Point(110, 75)
        Me.lbl計5.Name = "lbl計5"
        Me.lbl計5.Size = New System.Drawing.Size(0, 15)
        Me.lbl計5.TabIndex = 1
        '
        'lbl計8
        '
        Me.lbl計8.AutoSize = True
        Me.lbl計8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計8.Location = New System.Drawing.Point(188, 75)
        Me.lbl計8.Name = "lbl計8"
        Me.lbl計8.Size = New System.Drawing.Size(0, 15)
        Me.lbl計8.TabIndex = 1
        '
        'lbl計7
        '
        Me.lbl計7.AutoSize = True
        Me.lbl計7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計7.Location = New System.Drawing.Point(162, 75)
        Me.lbl計7.Name = "lbl計7"
        Me.lbl計7.Size = New System.Drawing.Size(0, 15)
        Me.lbl計7.TabIndex = 1
        '
        'lbl計6
        '
        Me.lbl計6.AutoSize = True
        Me.lbl計6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl計6.Location = New System.Drawing.Point(136, 75)
        Me.lbl計6.Name = "lbl計6"
        Me.lbl計6.Size = New System.Drawing.Size(0, 15)
        Me.lbl計6.TabIndex = 1
        '
        'lbl15
        '
        Me.lbl15.AutoSize = True
        Me.lbl15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl15.Location = New System.Drawing.Point(367, 10)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(23, 15)
        Me.lbl15.TabIndex = 1
        Me.lbl15.Text = "15"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl4.Location = New System.Drawing.Point(85, 10)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(15, 15)
        Me.lbl4.TabIndex = 1
        Me.lbl4.Text = "4"
        '
        'lbl31
        '
        Me.lbl31.AutoSize = True
        Me.lbl31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl31.Location = New System.Drawing.Point(783, 10)
        Me.lbl31.Name = "lbl31"
        Me.lbl31.Size = New System.Drawing.Size(23, 15)
        Me.lbl31.TabIndex = 1
        Me.lbl31.Text = "31"
        '
        'lbl23
        '
        Me.lbl23.AutoSize = True
        Me.lbl23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl23.Location = New System.Drawing.Point(575, 10)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(23, 15)
        Me.lbl23.TabIndex = 1
        Me.lbl23.Text = "23"
        '
        'lbl14
        '
        Me.lbl14.AutoSize = True
        Me.lbl14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl14.Location = New System.Drawing.Point(341, 10)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(23, 15)
        Me.lbl14.TabIndex = 1
        Me.lbl14.Text = "14"
        '
        'lbl22
        '
        Me.lbl22.AutoSize = True
        Me.lbl22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl22.Location = New System.Drawing.Point(549, 10)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(23, 15)
        Me.lbl22.TabIndex = 1
        Me.lbl22.Text = "22"
        '
        'lbl30
        '
        Me.lbl30.AutoSize = True
        Me.lbl30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl30.Location = New System.Drawing.Point(757, 10)
        Me.lbl30.Name = "lbl30"
        Me.lbl30.Size = New System.Drawing.Size(23, 15)
        Me.lbl30.TabIndex = 1
        Me.lbl30.Text = "30"
        '
        'lbl21
        '
        Me.lbl21.AutoSize = True
        Me.lbl21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl21.Location = New System.Drawing.Point(523, 10)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(23, 15)
        Me.lbl21.TabIndex = 1
        Me.lbl21.Text = "21"
        '
        'lbl13
        '
        Me.lbl13.AutoSize = True
        Me.lbl13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl13.Location = New System.Drawing.Point(315, 10)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(23, 15)
        Me.lbl13.TabIndex = 1
        Me.lbl13.Text = "13"
        '
        'lbl20
        '
        Me.lbl20.AutoSize = True
    End Sub

End Class
