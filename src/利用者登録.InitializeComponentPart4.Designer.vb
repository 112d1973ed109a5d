Partial Class 利用者登録
    Inherits System.Windows.Forms.Form

    'フォームを初期化するため、デザイナーから呼び出してください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.lbl単位10.Location = New System.Drawing.Point(745, 115)
        Me.lbl単位10.Name = "lbl単位10"
        Me.lbl単位10.Size = New System.Drawing.Size(37, 15)
        Me.lbl単位10.TabIndex = 0
        Me.lbl単位10.Text = "単位"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Blue
        Me.Label51.Location = New System.Drawing.Point(324, 115)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(37, 15)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "単位"
        '
        'lbl単位9
        '
        Me.lbl単位9.AutoSize = True
        Me.lbl単位9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl単位9.ForeColor = System.Drawing.Color.Blue
        Me.lbl単位9.Location = New System.Drawing.Point(745, 84)
        Me.lbl単位9.Name = "lbl単位9"
        Me.lbl単位9.Size = New System.Drawing.Size(37, 15)
        Me.lbl単位9.TabIndex = 0
        Me.lbl単位9.Text = "単位"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Blue
        Me.Label49.Location = New System.Drawing.Point(324, 84)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(37, 15)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "単位"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Blue
        Me.Label67.Location = New System.Drawing.Point(745, 56)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(37, 15)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "単位"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(324, 56)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(37, 15)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "単位"
        '
        'lbl種類支給7
        '
        Me.lbl種類支給7.AutoSize = True
        Me.lbl種類支給7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給7.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給7.Location = New System.Drawing.Point(143, 238)
        Me.lbl種類支給7.Name = "lbl種類支給7"
        Me.lbl種類支給7.Size = New System.Drawing.Size(105, 15)
        Me.lbl種類支給7.TabIndex = 0
        Me.lbl種類支給7.Text = "福祉用具貸与："
        '
        'lbl種類支給6
        '
        Me.lbl種類支給6.AutoSize = True
        Me.lbl種類支給6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給6.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給6.Location = New System.Drawing.Point(108, 209)
        Me.lbl種類支給6.Name = "lbl種類支給6"
        Me.lbl種類支給6.Size = New System.Drawing.Size(141, 15)
        Me.lbl種類支給6.TabIndex = 0
        Me.lbl種類支給6.Text = "通所リハビリテーション："
        '
        '種類支給限度額7
        '
        Me.種類支給限度額7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額7.Location = New System.Drawing.Point(250, 235)
        Me.種類支給限度額7.Name = "種類支給限度額7"
        Me.種類支給限度額7.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額7.TabIndex = 1
        Me.種類支給限度額7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl種類支給5
        '
        Me.lbl種類支給5.AutoSize = True
        Me.lbl種類支給5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給5.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給5.Location = New System.Drawing.Point(174, 179)
        Me.lbl種類支給5.Name = "lbl種類支給5"
        Me.lbl種類支給5.Size = New System.Drawing.Size(75, 15)
        Me.lbl種類支給5.TabIndex = 0
        Me.lbl種類支給5.Text = "通所介護："
        '
        '種類支給限度額6
        '
        Me.種類支給限度額6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額6.Location = New System.Drawing.Point(251, 206)
        Me.種類支給限度額6.Name = "種類支給限度額6"
        Me.種類支給限度額6.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額6.TabIndex = 1
        Me.種類支給限度額6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl種類支給12
        '
        Me.lbl種類支給12.AutoSize = True
        Me.lbl種類支給12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給12.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給12.Location = New System.Drawing.Point(505, 182)
        Me.lbl種類支給12.Name = "lbl種類支給12"
        Me.lbl種類支給12.Size = New System.Drawing.Size(165, 15)
        Me.lbl種類支給12.TabIndex = 0
        Me.lbl種類支給12.Text = "認知症対応型通所介護："
        '
        'lbl種類支給11
        '
        Me.lbl種類支給11.AutoSize = True
        Me.lbl種類支給11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給11.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給11.Location = New System.Drawing.Point(520, 148)
        Me.lbl種類支給11.Name = "lbl種類支給11"
        Me.lbl種類支給11.Size = New System.Drawing.Size(150, 15)
        Me.lbl種類支給11.TabIndex = 0
        Me.lbl種類支給11.Text = "夜間対応型訪問介護："
        '
        'lbl種類支給4
        '
        Me.lbl種類支給4.AutoSize = True
        Me.lbl種類支給4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給4.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給4.Location = New System.Drawing.Point(108, 148)
        Me.lbl種類支給4.Name = "lbl種類支給4"
        Me.lbl種類支給4.Size = New System.Drawing.Size(141, 15)
        Me.lbl種類支給4.TabIndex = 0
        Me.lbl種類支給4.Text = "訪問リハビリテーション："
        '
        '種類支給限度額5
        '
        Me.種類支給限度額5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額5.Location = New System.Drawing.Point(251, 176)
        Me.種類支給限度額5.Name = "種類支給限度額5"
        Me.種類支給限度額5.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額5.TabIndex = 1
        Me.種類支給限度額5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl種類支給10
        '
        Me.lbl種類支給10.AutoSize = True
        Me.lbl種類支給10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給10.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給10.Location = New System.Drawing.Point(495, 115)
        Me.lbl種類支給10.Name = "lbl種類支給10"
        Me.lbl種類支給10.Size = New System.Drawing.Size(175, 15)
        Me.lbl種類支給10.TabIndex = 0
        Me.lbl種類支給10.Text = "短期入所療養介護(療養)："
        '
        'lbl種類支給3
        '
        Me.lbl種類支給3.AutoSize = True
        Me.lbl種類支給3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給3.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給3.Location = New System.Drawing.Point(174, 115)
        Me.lbl種類支給3.Name = "lbl種類支給3"
        Me.lbl種類支給3.Size = New System.Drawing.Size(75, 15)
        Me.lbl種類支給3.TabIndex = 0
        Me.lbl種類支給3.Text = "訪問看護："
        '
        '種類支給限度額12
        '
        Me.種類支給限度額12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額12.Location = New System.Drawing.Point(672, 179)
        Me.種類支給限度額12.Name = "種類支給限度額12"
        Me.種類支給限度額12.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額12.TabIndex = 1
        Me.種類支給限度額12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '種類支給限度額11
        '
        Me.種類支給限度額11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額11.Location = New System.Drawing.Point(672, 145)
        Me.種類支給限度額11.Name = "種類支給限度額11"
        Me.種類支給限度額11.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額11.TabIndex = 1
        Me.種類支給限度額11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '種類支給限度額4
        '
        Me.種類支給限度額4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額4.Location = New System.Drawing.Point(251, 145)
        Me.種類支給限度額4.Name = "種類支給限度額4"
        Me.種類支給限度額4.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額4.TabIndex = 1
        Me.種類支給限度額4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl種類支給9
        '
        Me.lbl種類支給9.AutoSize = True
        Me.lbl種類支給9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給9.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給9.Location = New System.Drawing.Point(495, 84)
        Me.lbl種類支給9.Name = "lbl種類支給9"
        Me.lbl種類支給9.Size = New System.Drawing.Size(175, 15)
        Me.lbl種類支給9.TabIndex = 0
        Me.lbl種類支給9.Text = "短期入所療養介護(老健)："
        '
        'lbl種類支給2
        '
        Me.lbl種類支給2.AutoSize = True
        Me.lbl種類支給2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給2.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給2.Location = New System.Drawing.Point(144, 84)
        Me.lbl種類支給2.Name = "lbl種類支給2"
        Me.lbl種類支給2.Size = New System.Drawing.Size(105, 15)
        Me.lbl種類支給2.TabIndex = 0
        Me.lbl種類支給2.Text = "訪問入浴介護："
        '
        '種類支給限度額10
        '
        Me.種類支給限度額10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額10.Location = New System.Drawing.Point(672, 112)
        Me.種類支給限度額10.Name = "種類支給限度額10"
        Me.種類支給限度額10.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額10.TabIndex = 1
        Me.種類支給限度額10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '種類支給限度額3
        '
        Me.種類支給限度額3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額3.Location = New System.Drawing.Point(251, 112)
        Me.種類支給限度額3.Name = "種類支給限度額3"
        Me.種類支給限度額3.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額3.TabIndex = 1
        Me.種類支給限度額3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl種類支給8
        '
        Me.lbl種類支給8.AutoSize = True
        Me.lbl種類支給8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給8.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給8.Location = New System.Drawing.Point(535, 56)
        Me.lbl種類支給8.Name = "lbl種類支給8"
        Me.lbl種類支給8.Size = New System.Drawing.Size(135, 15)
        Me.lbl種類支給8.TabIndex = 0
        Me.lbl種類支給8.Text = "短期入所生活介護："
        '
        '種類支給限度額9
        '
        Me.種類支給限度額9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額9.Location = New System.Drawing.Point(672, 81)
        Me.種類支給限度額9.Name = "種類支給限度額9"
        Me.種類支給限度額9.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額9.TabIndex = 1
        Me.種類支給限度額9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl種類支給1
        '
        Me.lbl種類支給1.AutoSize = True
        Me.lbl種類支給1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl種類支給1.ForeColor = System.Drawing.Color.Blue
        Me.lbl種類支給1.Location = New System.Drawing.Point(174, 56)
        Me.lbl種類支給1.Name = "lbl種類支給1"
        Me.lbl種類支給1.Size = New System.Drawing.Size(75, 15)
        Me.lbl種類支給1.TabIndex = 0
        Me.lbl種類支給1.Text = "訪問介護："
        '
        '種類支給限度額2
        '
        Me.種類支給限度額2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額2.Location = New System.Drawing.Point(251, 81)
        Me.種類支給限度額2.Name = "種類支給限度額2"
        Me.種類支給限度額2.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額2.TabIndex = 1
        Me.種類支給限度額2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '種類支給限度額8
        '
        Me.種類支給限度額8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額8.Location = New System.Drawing.Point(672, 53)
        Me.種類支給限度額8.Name = "種類支給限度額8"
        Me.種類支給限度額8.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額8.TabIndex = 1
        Me.種類支給限度額8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.Location = New System.Drawing.Point(99, 22)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 15)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "要介護状態区分："
        '
        '種類支給限度額1
        '
        Me.種類支給限度額1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.種類支給限度額1.Location = New System.Drawing.Point(251, 53)
        Me.種類支給限度額1.Name = "種類支給限度額1"
        Me.種類支給限度額1.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額1.TabIndex = 1
        Me.種類支給限度額1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Green
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label40)
        Me.Panel25.Location = New System.Drawing.Point(140, 132)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(564, 48)
        Me.Panel25.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(7, 7)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(548, 39)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "　市区町村によって[種類別支給限度基準額」が設定されている場合は、入力してください。定められていない場合は、空欄のまま、次に進んでくださ" & _
    "い。"
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Black
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Location = New System.Drawing.Point(144, 136)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(564, 48)
        Me.Panel22.TabIndex = 2
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel20.Controls.Add(Me.Panel21)
        Me.Panel20.Location = New System.Drawing.Point(33, 34)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(845, 87)
        Me.Panel20.TabIndex = 0
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Purple
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.txt被保険者番号)
        Me.Panel21.Controls.Add(Me.Label14)
        Me.Panel21.Controls.Add(Me.Label31)
        Me.Panel21.Controls.Add(Me.Label38)
        Me.Panel21.Controls.Add(Me.保険者名)
        Me.Panel21.Controls.Add(Me.保険者番号)
        Me.Panel21.Location = New System.Drawing.Point(10, 15)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(816, 58)
        Me.Panel21.TabIndex = 2
        '
        'txt被保険者番号
        '
        Me.txt被保険者番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.食事費用情報BindingSource, "被保険者番号", True))
        Me.txt被保険者番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt被保険者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt被保険者番号.Location = New System.Drawing.Point(644, 17)
        Me.txt被保険者番号.Name = "txt被保険者番号"
        Me.txt被保険者番号.Size = New System.Drawing.Size(146, 20)
        Me.txt被保険者番号.TabIndex = 5
        '
        '食事費用情報BindingSource
        '
        Me.食事費用情報BindingSource.DataMember = "食事費用情報"
        Me.食事費用情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Blue
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(544, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 14)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "被保険者番号："
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Blue
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(22, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 14)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = " 保険者番号："
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Blue
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(287, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 14)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = " 保険者名："
        '
        '保険者名
        '
        Me.保険者名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "保険者名", True))
        Me.保険者名.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保険者名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.保険者名.Location = New System.Drawing.Point(363, 16)
        Me.保険者名.Name = "保険者名"
        Me.保険者名.Size = New System.Drawing.Size(135, 20)
        Me.保険者名.TabIndex = 1
        '
        '保険者番号
        '
        Me.保険者番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "保険者番号", True))
        Me.保険者番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保険者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.保険者番号.Location = New System.Drawing.Point(111, 16)
        Me.保険者番号.Name = "保険者番号"
        Me.保険者番号.Size = New System.Drawing.Size(135, 20)
        Me.保険者番号.TabIndex = 1
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.pnl居宅サービス計画)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(938, 524)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "居宅サービス計画"
        '
        'pnl居宅サービス計画
        '
        Me.pnl居宅サービス計画.BackColor = System.Drawing.Color.Honeydew
        Me.pnl居宅サービス計画.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl居宅サービス計画.Controls.Add(Me.btn郵便番号住所変換2)
        Me.pnl居宅サービス計画.Controls.Add(Me.介護支援事業所連絡先)
        Me.pnl居宅サービス計画.Controls.Add(Me.介護支援事業所郵便番号)
        Me.pnl居宅サービス計画.Controls.Add(Me.cbo介護支援事業所番号)
        Me.pnl居宅サービス計画.Controls.Add(Me.Label66)
        Me.pnl居宅サービス計画.Controls.Add(Me.介護支援事業所所在地)
        Me.pnl居宅サービス計画.Controls.Add(Me.Label64)
        Me.pnl居宅サービス計画.Controls.Add(Me.介護支援事業所)
        Me.pnl居宅サービス計画.Controls.Add(Me.Label62)
        Me.pnl居宅サービス計画.Controls.Add(Me.Label63)
        Me.pnl居宅サービス計画.Controls.Add(Me.メールアドレス)
        Me.pnl居宅サービス計画.Controls.Add(Me.担当者名)
        Me.pnl居宅サービス計画.Controls.Add(Me.居宅サービス計画作成依頼届出月日)
        Me.pnl居宅サービス計画.Controls.Add(Me.Label61)
        Me.pnl居宅サービス計画.Controls.Add(Me.Label65)
        Me.pnl居宅サービス計画.Controls.Add(Me.Label60)
        Me.pnl居宅サービス計画.Controls.Add(Me.Label58)
        Me.pnl居宅サービス計画.Controls.Add(Me.opt介護予防支援事業所作成)
        Me.pnl居宅サービス計画.Controls.Add(Me.opt自己作成)
        Me.pnl居宅サービス計画.Controls.Add(Me.opt居宅介護支援事業所作成)
        Me.pnl居宅サービス計画.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnl居宅サービス計画.Location = New System.Drawing.Point(131, 53)
        Me.pnl居宅サービス計画.Name = "pnl居宅サービス計画"
        Me.pnl居宅サービス計画.Size = New System.Drawing.Size(678, 395)
        Me.pnl居宅サービス計画.TabIndex = 0
        '
        'btn郵便番号住所変換2
        '
        Me.btn郵便番号住所変換2.BackColor = System.Drawing.Color.Green
        Me.btn郵便番号住所変換2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn郵便番号住所変換2.ForeColor = System.Drawing.Color.White
        Me.btn郵便番号住所変換2.Location = New System.Drawing.Point(290, 185)
        Me.btn郵便番号住所変換2.Name = "btn郵便番号住所変換2"
        Me.btn郵便番号住所変換2.Size = New System.Drawing.Size(103, 24)
        Me.btn郵便番号住所変換2.TabIndex = 5
        Me.btn郵便番号住所変換2.Text = "〒 ⇒ 住所変換"
        Me.btn郵便番号住所変換2.UseVisualStyleBackColor = False
        '
        '介護支援事業所連絡先
        '
        Me.介護支援事業所連絡先.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.介護支援事業所連絡先.Location = New System.Drawing.Point(210, 265)
        Me.介護支援事業所連絡先.Mask = "99900-9990-0000"
        Me.介護支援事業所連絡先.Name = "介護支援事業所連絡先"
        Me.介護支援事業所連絡先.Size = New System.Drawing.Size(107, 20)
        Me.介護支援事業所連絡先.TabIndex = 4
        '
        '介護支援事業所郵便番号
        '
        Me.介護支援事業所郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.介護支援事業所郵便番号.Location = New System.Drawing.Point(210, 186)
        Me.介護支援事業所郵便番号.Mask = "000-0000"
        Me.介護支援事業所郵便番号.Name = "介護支援事業所郵便番号"
        Me.介護支援事業所郵便番号.Size = New System.Drawing.Size(69, 20)
        Me.介護支援事業所郵便番号.TabIndex = 4
        '
        'cbo介護支援事業所番号
        '
        Me.cbo介護支援事業所番号.DisplayMember = "事業所番号"
        Me.cbo介護支援事業所番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo介護支援事業所番号.FormattingEnabled = True
        Me.cbo介護支援事業所番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cbo介護支援事業所番号.Location = New System.Drawing.Point(210, 115)
        Me.cbo介護支援事業所番号.Name = "cbo介護支援事業所番号"
        Me.cbo介護支援事業所番号.Size = New System.Drawing.Size(107, 21)
        Me.cbo介護支援事業所番号.TabIndex = 3
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Blue
        Me.Label66.Location = New System.Drawing.Point(123, 344)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(84, 13)
        Me.Label66.TabIndex = 1
        Me.Label66.Text = "メールアドレス："
        '
        '介護支援事業所所在地
        '
        Me.介護支援事業所所在地.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.介護支援事業所所在地.Location = New System.Drawing.Point(210, 229)
        Me.介護支援事業所所在地.Name = "介護支援事業所所在地"
        Me.介護支援事業所所在地.Size = New System.Drawing.Size(351, 20)
        Me.介護支援事業所所在地.TabIndex = 2
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(131, 268)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(75, 13)
        Me.Label64.TabIndex = 1
        Me.Label64.Text = "連絡先　☏："
        '
        '介護支援事業所
        '
        Me.介護支援事業所.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.介護支援事業所.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.介護支援事業所.Location = New System.Drawing.Point(210, 151)
        Me.介護支援事業所.Name = "介護支援事業所"
        Me.介護支援事業所.Size = New System.Drawing.Size(231, 20)
        Me.介護支援事業所.TabIndex = 2
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Blue
        Me.Label62.Location = New System.Drawing.Point(139, 189)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(66, 13)
        Me.Label62.TabIndex = 1
        Me.Label62.Text = "郵便番号："
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Blue
        Me.Label63.Location = New System.Drawing.Point(151, 232)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 13)
        Me.Label63.TabIndex = 1
        Me.Label63.Text = "所在地："
        '
        'メールアドレス
        '
        Me.メールアドレス.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.メールアドレス.Location = New System.Drawing.Point(210, 341)
        Me.メールアドレス.Name = "メールアドレス"
        Me.メールアドレス.Size = New System.Drawing.Size(183, 20)
        Me.メールアドレス.TabIndex = 2
        '
        '担当者名
        '
        Me.担当者名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.担当者名.Location = New System.Drawing.Point(210, 303)
        Me.担当者名.Name = "担当者名"
        Me.担当者名.Size = New System.Drawing.Size(85, 20)
        Me.担当者名.TabIndex = 2
        '
        '居宅サービス計画作成依頼届出月日
        '
        Me.居宅サービス計画作成依頼届出月日.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.居宅サービス計画作成依頼届出月日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.居宅サービス計画作成依頼届出月日.Location = New System.Drawing.Point(210, 83)
        Me.居宅サービス計画作成依頼届出月日.Name = "居宅サービス計画作成依頼届出月日"
        Me.居宅サービス計画作成依頼届出月日.Size = New System.Drawing.Size(85, 20)
        Me.居宅サービス計画作成依頼届出月日.TabIndex = 2
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Label61.Location = New System.Drawing.Point(127, 154)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(79, 13)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "事業所名称："
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(151, 306)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(53, 13)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "担当者："
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.Location = New System.Drawing.Point(127, 120)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(79, 13)
        Me.Label60.TabIndex = 1
        Me.Label60.Text = "事業所番号："
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Blue
        Me.Label58.Location = New System.Drawing.Point(91, 86)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(118, 13)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "作成依頼届出月日："
        '
        'opt介護予防支援事業所作成
        '
        Me.opt介護予防支援事業所作成.AutoSize = True
        Me.opt介護予防支援事業所作成.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.opt介護予防支援事業所作成.ForeColor = System.Drawing.Color.Blue
        Me.opt介護予防支援事業所作成.Location = New System.Drawing.Point(427, 37)
        Me.opt介護予防支援事業所作成.Name = "opt介護予防支援事業所作成"
        Me.opt介護予防支援事業所作成.Size = New System.Drawing.Size(168, 17)
        Me.opt介護予防支援事業所作成.TabIndex = 0
        Me.opt介護予防支援事業所作成.TabStop = True
        Me.opt介護予防支援事業所作成.Text = "介護予防支援事業所作成"
        Me.opt介護予防支援事業所作成.UseVisualStyleBackColor = True
        '
        'opt自己作成
        '
        Me.opt自己作成.AutoSize = True
        Me.opt自己作成.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.opt自己作成.ForeColor = System.Drawing.Color.Blue
        Me.opt自己作成.Location = New System.Drawing.Point(307, 37)
        Me.opt自己作成.Name = "opt自己作成"
        Me.opt自己作成.Size = New System.Drawing.Size(77, 17)
        Me.opt自己作成.TabIndex = 0
        Me.opt自己作成.TabStop = True
        Me.opt自己作成.Text = "自己作成"
        Me.opt自己作成.UseVisualStyleBackColor = True
        '
        'opt居宅介護支援事業所作成
        '
        Me.opt居宅介護支援事業所作成.AutoSize = True
        Me.opt居宅介護支援事業所作成.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.opt居宅介護支援事業所作成.ForeColor = System.Drawing.Color.Blue
        Me.opt居宅介護支援事業所作成.Location = New System.Drawing.Point(94, 37)
        Me.opt居宅介護支援事業所作成.Name = "opt居宅介護支援事業所作成"
        Me.opt居宅介護支援事業所作成.Size = New System.Drawing.Size(168, 17)
        Me.opt居宅介護支援事業所作成.TabIndex = 0
        Me.opt居宅介護支援事業所作成.TabStop = True
        Me.opt居宅介護支援事業所作成.Text = "居宅介護支援事業所作成"
        Me.opt居宅介護支援事業所作成.UseVisualStyleBackColor = True
        '
        '利用者負担段階区分BindingSource
        '
        Me.利用者負担段階区分BindingSource.DataMember = "利用者負担段階区分"
        Me.利用者負担段階区分BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報BindingSource
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報BindingSource.DataMember = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報"
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報BindingSource
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報BindingSource.DataMember = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報"
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例BindingSource
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例BindingSource.DataMember = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例"
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報BindingSource
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報BindingSource.DataMember = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報"
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '社会福祉法人軽減額情報BindingSource
        '
        Me.社会福祉法人軽減額情報BindingSource.DataMember = "社会福祉法人軽減額情報"
        Me.社会福祉法人軽減額情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '種類支給限度基準額BindingSource
        '
        Me.種類支給限度基準額BindingSource.DataMember = "種類支給限度基準額"
        Me.種類支給限度基準額BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 705)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(978, 23)
        Me.StatusStrip1.TabIndex = 313
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(676, 18)
        Me.ToolStripStatusLabel1.Text = "利用者登録　                                                                          " & _
    "　　　　　　　　　　　　　　　　　　　　　　　　　"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(136, 18)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(136, 18)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(458, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 1)
        Me.Label5.TabIndex = 312
        Me.Label5.Text = "Label5"
        '
        'tglすべて
        '
        Me.tglすべて.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglすべて.BackColor = System.Drawing.SystemColors.Control
        Me.tglすべて.Checked = True
        Me.tglすべて.ForeColor = System.Drawing.Color.Black
        Me.tglすべて.Location = New System.Drawing.Point(646, 58)
        Me.tglすべて.Name = "tglすべて"
        Me.tglすべて.Size = New System.Drawing.Size(44, 22)
        Me.tglすべて.TabIndex = 309
        Me.tglすべて.TabStop = True
        Me.tglすべて.Text = "すべて"
        Me.tglすべて.UseVisualStyleBackColor = False
        '
        'tglヤ
        '
        Me.tglヤ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglヤ.AutoSize = True
        Me.tglヤ.BackColor = System.Drawing.SystemColors.Control
        Me.tglヤ.ForeColor = System.Drawing.Color.Black
        Me.tglヤ.Location = New System.Drawing.Point(621, 58)
        Me.tglヤ.Name = "tglヤ"
        Me.tglヤ.Size = New System.Drawing.Size(25, 22)
        Me.tglヤ.TabIndex = 308
        Me.tglヤ.Text = "ヤ"
        Me.tglヤ.UseVisualStyleBackColor = False
        '
        'tglマ
        '
        Me.tglマ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglマ.AutoSize = True
        Me.tglマ.BackColor = System.Drawing.SystemColors.Control
        Me.tglマ.ForeColor = System.Drawing.Color.Black
        Me.tglマ.Location = New System.Drawing.Point(598, 58)
        Me.tglマ.Name = "tglマ"
        Me.tglマ.Size = New System.Drawing.Size(24, 22)
        Me.tglマ.TabIndex = 311
        Me.tglマ.Text = "マ"
        Me.tglマ.UseVisualStyleBackColor = False
        '
        'tglハ
        '
        Me.tglハ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglハ.AutoSize = True
        Me.tglハ.BackColor = System.Drawing.SystemColors.Control
        Me.tglハ.ForeColor = System.Drawing.Color.Black
        Me.tglハ.Location = New System.Drawing.Point(574, 58)
        Me.tglハ.Name = "tglハ"
        Me.tglハ.Size = New System.Drawing.Size(25, 22)
        Me.tglハ.TabIndex = 310
        Me.tglハ.Text = "ハ"
        Me.tglハ.UseVisualStyleBackColor = False
        '
        'tglナ
        '
        Me.tglナ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglナ.AutoSize = True
        Me.tglナ.BackColor = System.Drawing.SystemColors.Control
        Me.tglナ.ForeColor = System.Drawing.Color.Black
        Me.tglナ.Location = New System.Drawing.Point(551, 58)
        Me.tglナ.Name = "tglナ"
        Me.tglナ.Size = New System.Drawing.Size(25, 22)
        Me.tglナ.TabIndex = 307
        Me.tglナ.Text = "ナ"
        Me.tglナ.UseVisualStyleBackColor = False
        '
        'tglタ
        '
        Me.tglタ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglタ.AutoSize = True
        Me.tglタ.BackColor = System.Drawing.SystemColors.Control
        Me.tglタ.ForeColor = System.Drawing.Color.Black
        Me.tglタ.Location = New System.Drawing.Point(528, 58)
        Me.tglタ.Name = "tglタ"
        Me.tglタ.Size = New System.Drawing.Size(23, 22)
        Me.tglタ.TabIndex = 304
        Me.tglタ.Text = "タ"
        Me.tglタ.UseVisualStyleBackColor = False
        '
        'tglサ
        '
        Me.tglサ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglサ.AutoSize = True
        Me.tglサ.BackColor = System.Drawing.SystemColors.Control
        Me.tglサ.ForeColor = System.Drawing.Color.Black
        Me.tglサ.Location = New System.Drawing.Point(505, 58)
        Me.tglサ.Name = "tglサ"
        Me.tglサ.Size = New System.Drawing.Size(25, 22)
        Me.tglサ.TabIndex = 303
        Me.tglサ.Text = "サ"
        Me.tglサ.UseVisualStyleBackColor = False
        '
        'tglカ
        '
        Me.tglカ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglカ.AutoSize = True
        Me.tglカ.BackColor = System.Drawing.SystemColors.Control
        Me.tglカ.ForeColor = System.Drawing.Color.Black
        Me.tglカ.Location = New System.Drawing.Point(481, 58)
        Me.tglカ.Name = "tglカ"
        Me.tglカ.Size = New System.Drawing.Size(24, 22)
        Me.tglカ.TabIndex = 306
        Me.tglカ.Text = "カ"
        Me.tglカ.UseVisualStyleBackColor = False
        '
        'tglア
        '
        Me.tglア.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglア.AutoSize = True
        Me.tglア.BackColor = System.Drawing.SystemColors.Control
        Me.tglア.ForeColor = System.Drawing.Color.Black
        Me.tglア.Location = New System.Drawing.Point(457, 58)
        Me.tglア.Name = "tglア"
        Me.tglア.Size = New System.Drawing.Size(24, 22)
        Me.tglア.TabIndex = 305
        Me.tglア.Text = "ア"
        Me.tglア.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Purple
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.opt日常生活支援総合事業)
        Me.Panel3.Controls.Add(Me.rdb地域密着型)
        Me.Panel3.Controls.Add(Me.rdb介護給付)
        Me.Panel3.Controls.Add(Me.rdb予防給付)
        Me.Panel3.Location = New System.Drawing.Point(244, 7)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(509, 38)
        Me.Panel3.TabIndex = 302
        Me.ToolTip1.SetToolTip(Me.Panel3, "初めに利用者のサービスの種類を選択してください。")
        '
        'opt日常生活支援総合事業
        '
        Me.opt日常生活支援総合事業.AutoSize = True
        Me.opt日常生活支援総合事業.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.opt日常生活支援総合事業.ForeColor = System.Drawing.Color.White
        Me.opt日常生活支援総合事業.Location = New System.Drawing.Point(288, 11)
        Me.opt日常生活支援総合事業.Name = "opt日常生活支援総合事業"
        Me.opt日常生活支援総合事業.Size = New System.Drawing.Size(197, 16)
        Me.opt日常生活支援総合事業.TabIndex = 4
        Me.opt日常生活支援総合事業.Text = "介護予防・日常生活支援総合事業"
        Me.opt日常生活支援総合事業.UseVisualStyleBackColor = True
        '
        'rdb地域密着型
        '
        Me.rdb地域密着型.AutoSize = True
        Me.rdb地域密着型.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb地域密着型.ForeColor = System.Drawing.Color.White
        Me.rdb地域密着型.Location = New System.Drawing.Point(189, 9)
        Me.rdb地域密着型.Name = "rdb地域密着型"
        Me.rdb地域密着型.Size = New System.Drawing.Size(83, 16)
        Me.rdb地域密着型.TabIndex = 4
        Me.rdb地域密着型.Text = "地域密着型"
        Me.rdb地域密着型.UseVisualStyleBackColor = True
        '
        'rdb介護給付
        '
        Me.rdb介護給付.AutoSize = True
        Me.rdb介護給付.Checked = True
        Me.rdb介護給付.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb介護給付.ForeColor = System.Drawing.Color.White
        Me.rdb介護給付.Location = New System.Drawing.Point(117, 10)
        Me.rdb介護給付.Name = "rdb介護給付"
        Me.rdb介護給付.Size = New System.Drawing.Size(55, 16)
        Me.rdb介護給付.TabIndex = 4
        Me.rdb介護給付.TabStop = True
        Me.rdb介護給付.Text = "介  護"
        Me.rdb介護給付.UseVisualStyleBackColor = True
        '
        'rdb予防給付
        '
        Me.rdb予防給付.AutoSize = True
        Me.rdb予防給付.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb予防給付.ForeColor = System.Drawing.Color.White
        Me.rdb予防給付.Location = New System.Drawing.Point(19, 11)
        Me.rdb予防給付.Name = "rdb予防給付"
        Me.rdb予防給付.Size = New System.Drawing.Size(71, 16)
        Me.rdb予防給付.TabIndex = 1
        Me.rdb予防給付.Text = "介護予防"
        Me.rdb予防給付.UseVisualStyleBackColor = True
        '
        'cbo実施年月
        '
        Me.cbo実施年月.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo実施年月.FormattingEnabled = True
        Me.cbo実施年月.ImeMode = System.Windows.Forms.ImeMode.Off
    End Sub

End Class
