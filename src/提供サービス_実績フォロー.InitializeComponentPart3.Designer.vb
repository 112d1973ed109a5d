Partial Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Me.tglその他配食定率.Text = "その他の生活支援サービス(配食／定率)"
        Me.tglその他配食定率.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglその他配食定率.UseVisualStyleBackColor = False
        '
        'tgl通所型独自
        '
        Me.tgl通所型独自.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl通所型独自.BackColor = System.Drawing.SystemColors.Control
        Me.tgl通所型独自.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl通所型独自.Location = New System.Drawing.Point(192, 42)
        Me.tgl通所型独自.Name = "tgl通所型独自"
        Me.tgl通所型独自.Size = New System.Drawing.Size(137, 23)
        Me.tgl通所型独自.TabIndex = 17
        Me.tgl通所型独自.TabStop = True
        Me.tgl通所型独自.Text = "通所型サービス(独自)"
        Me.tgl通所型独自.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl通所型独自.UseVisualStyleBackColor = False
        '
        'tglその他その他定額
        '
        Me.tglその他その他定額.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglその他その他定額.BackColor = System.Drawing.SystemColors.Control
        Me.tglその他その他定額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglその他その他定額.Location = New System.Drawing.Point(287, 139)
        Me.tglその他その他定額.Name = "tglその他その他定額"
        Me.tglその他その他定額.Size = New System.Drawing.Size(249, 23)
        Me.tglその他その他定額.TabIndex = 14
        Me.tglその他その他定額.TabStop = True
        Me.tglその他その他定額.Text = "その他の生活支援サービス(その他・定額)"
        Me.tglその他その他定額.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglその他その他定額.UseVisualStyleBackColor = False
        '
        'tglその他その他定率
        '
        Me.tglその他その他定率.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglその他その他定率.BackColor = System.Drawing.SystemColors.Control
        Me.tglその他その他定率.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglその他その他定率.Location = New System.Drawing.Point(26, 139)
        Me.tglその他その他定率.Name = "tglその他その他定率"
        Me.tglその他その他定率.Size = New System.Drawing.Size(253, 23)
        Me.tglその他その他定率.TabIndex = 15
        Me.tglその他その他定率.TabStop = True
        Me.tglその他その他定率.Text = "その他の生活支援サービス(その他／定率）"
        Me.tglその他その他定率.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglその他その他定率.UseVisualStyleBackColor = False
        '
        'tglその他見守り定額
        '
        Me.tglその他見守り定額.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglその他見守り定額.BackColor = System.Drawing.SystemColors.Control
        Me.tglその他見守り定額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglその他見守り定額.Location = New System.Drawing.Point(378, 105)
        Me.tglその他見守り定額.Name = "tglその他見守り定額"
        Me.tglその他見守り定額.Size = New System.Drawing.Size(340, 23)
        Me.tglその他見守り定額.TabIndex = 9
        Me.tglその他見守り定額.TabStop = True
        Me.tglその他見守り定額.Text = "その他の生活支援サービス(見守り／定額)"
        Me.tglその他見守り定額.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglその他見守り定額.UseVisualStyleBackColor = False
        '
        'tglその他配食定額
        '
        Me.tglその他配食定額.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglその他配食定額.BackColor = System.Drawing.SystemColors.Control
        Me.tglその他配食定額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglその他配食定額.Location = New System.Drawing.Point(378, 73)
        Me.tglその他配食定額.Name = "tglその他配食定額"
        Me.tglその他配食定額.Size = New System.Drawing.Size(340, 23)
        Me.tglその他配食定額.TabIndex = 3
        Me.tglその他配食定額.TabStop = True
        Me.tglその他配食定額.Text = "その他の生活支援サービス(配食／定額)"
        Me.tglその他配食定額.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglその他配食定額.UseVisualStyleBackColor = False
        '
        'tgl通所型独自定額
        '
        Me.tgl通所型独自定額.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl通所型独自定額.BackColor = System.Drawing.SystemColors.Control
        Me.tgl通所型独自定額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl通所型独自定額.Location = New System.Drawing.Point(543, 42)
        Me.tgl通所型独自定額.Name = "tgl通所型独自定額"
        Me.tgl通所型独自定額.Size = New System.Drawing.Size(174, 23)
        Me.tgl通所型独自定額.TabIndex = 1
        Me.tgl通所型独自定額.TabStop = True
        Me.tgl通所型独自定額.Text = "通所型サービス(独自／定額)"
        Me.tgl通所型独自定額.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl通所型独自定額.UseVisualStyleBackColor = False
        '
        'tgl介護予防ケアマネ
        '
        Me.tgl介護予防ケアマネ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防ケアマネ.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防ケアマネ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防ケアマネ.Location = New System.Drawing.Point(547, 139)
        Me.tgl介護予防ケアマネ.Name = "tgl介護予防ケアマネ"
        Me.tgl介護予防ケアマネ.Size = New System.Drawing.Size(171, 23)
        Me.tgl介護予防ケアマネ.TabIndex = 1
        Me.tgl介護予防ケアマネ.TabStop = True
        Me.tgl介護予防ケアマネ.Text = "介護予防ケアマネジメント"
        Me.tgl介護予防ケアマネ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防ケアマネ.UseVisualStyleBackColor = False
        '
        'tgl通所型
        '
        Me.tgl通所型.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl通所型.BackColor = System.Drawing.SystemColors.Control
        Me.tgl通所型.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl通所型.Location = New System.Drawing.Point(29, 42)
        Me.tgl通所型.Name = "tgl通所型"
        Me.tgl通所型.Size = New System.Drawing.Size(151, 23)
        Me.tgl通所型.TabIndex = 2
        Me.tgl通所型.TabStop = True
        Me.tgl通所型.Text = "通所型サービス"
        Me.tgl通所型.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl通所型.UseVisualStyleBackColor = False
        '
        'tgl訪問型独自定額
        '
        Me.tgl訪問型独自定額.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl訪問型独自定額.BackColor = System.Drawing.SystemColors.Control
        Me.tgl訪問型独自定額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl訪問型独自定額.Location = New System.Drawing.Point(543, 13)
        Me.tgl訪問型独自定額.Name = "tgl訪問型独自定額"
        Me.tgl訪問型独自定額.Size = New System.Drawing.Size(174, 23)
        Me.tgl訪問型独自定額.TabIndex = 8
        Me.tgl訪問型独自定額.TabStop = True
        Me.tgl訪問型独自定額.Text = "訪問型サービス(独自／定額)"
        Me.tgl訪問型独自定額.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl訪問型独自定額.UseVisualStyleBackColor = False
        '
        'tgl訪問型独自
        '
        Me.tgl訪問型独自.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl訪問型独自.BackColor = System.Drawing.SystemColors.Control
        Me.tgl訪問型独自.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl訪問型独自.Location = New System.Drawing.Point(194, 13)
        Me.tgl訪問型独自.Name = "tgl訪問型独自"
        Me.tgl訪問型独自.Size = New System.Drawing.Size(133, 23)
        Me.tgl訪問型独自.TabIndex = 5
        Me.tgl訪問型独自.TabStop = True
        Me.tgl訪問型独自.Text = "訪問型サービス(独自)"
        Me.tgl訪問型独自.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl訪問型独自.UseVisualStyleBackColor = False
        '
        'tgl訪問型
        '
        Me.tgl訪問型.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl訪問型.BackColor = System.Drawing.SystemColors.Control
        Me.tgl訪問型.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl訪問型.Location = New System.Drawing.Point(29, 13)
        Me.tgl訪問型.Name = "tgl訪問型"
        Me.tgl訪問型.Size = New System.Drawing.Size(151, 23)
        Me.tgl訪問型.TabIndex = 6
        Me.tgl訪問型.TabStop = True
        Me.tgl訪問型.Text = "訪問型サービス"
        Me.tgl訪問型.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl訪問型.UseVisualStyleBackColor = False
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.Blue
        Me.TextBox11.ForeColor = System.Drawing.Color.White
        Me.TextBox11.Location = New System.Drawing.Point(31, 18)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(76, 19)
        Me.TextBox11.TabIndex = 53
        Me.TextBox11.Text = " 介護の種類"
        '
        'txt食事費用
        '
        Me.txt食事費用.BackColor = System.Drawing.Color.Blue
        Me.txt食事費用.ForeColor = System.Drawing.Color.White
        Me.txt食事費用.Location = New System.Drawing.Point(780, 104)
        Me.txt食事費用.Name = "txt食事費用"
        Me.txt食事費用.Size = New System.Drawing.Size(67, 19)
        Me.txt食事費用.TabIndex = 51
        Me.txt食事費用.Text = " 食事費用"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Blue
        Me.TextBox5.ForeColor = System.Drawing.Color.White
        Me.TextBox5.Location = New System.Drawing.Point(780, 5)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(68, 19)
        Me.TextBox5.TabIndex = 51
        Me.TextBox5.Text = " 公費給付"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Blue
        Me.TextBox3.ForeColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(31, 250)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(83, 19)
        Me.TextBox3.TabIndex = 44
        Me.TextBox3.Text = "　提供サービス"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Blue
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(708, -18)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(68, 19)
        Me.TextBox2.TabIndex = 45
        Me.TextBox2.Text = "　公費給付"
        '
        'pnl食事費用
        '
        Me.pnl食事費用.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl食事費用.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl食事費用.Controls.Add(Me.txt標準負担額_日額)
        Me.pnl食事費用.Controls.Add(Me.Label25)
        Me.pnl食事費用.Controls.Add(Me.txt食事提供費請求額)
        Me.pnl食事費用.Controls.Add(Me.txt標準負担額_月額)
        Me.pnl食事費用.Controls.Add(Me.txt食事提供費合計)
        Me.pnl食事費用.Controls.Add(Me.txt食事提供延べ日数)
        Me.pnl食事費用.Controls.Add(Me.Label20)
        Me.pnl食事費用.Controls.Add(Me.Label18)
        Me.pnl食事費用.Controls.Add(Me.Label24)
        Me.pnl食事費用.Controls.Add(Me.Label19)
        Me.pnl食事費用.Location = New System.Drawing.Point(770, 114)
        Me.pnl食事費用.Name = "pnl食事費用"
        Me.pnl食事費用.Size = New System.Drawing.Size(173, 128)
        Me.pnl食事費用.TabIndex = 50
        '
        'txt標準負担額_日額
        '
        Me.txt標準負担額_日額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.食事費用情報BindingSource, "標準負担額_日額", True))
        Me.txt標準負担額_日額.Location = New System.Drawing.Point(110, 98)
        Me.txt標準負担額_日額.Name = "txt標準負担額_日額"
        Me.txt標準負担額_日額.Size = New System.Drawing.Size(54, 19)
        Me.txt標準負担額_日額.TabIndex = 2
        Me.txt標準負担額_日額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '食事費用情報BindingSource
        '
        Me.食事費用情報BindingSource.DataMember = "食事費用情報"
        Me.食事費用情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(4, 102)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 12)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "標準負担額(日額)："
        '
        'txt食事提供費請求額
        '
        Me.txt食事提供費請求額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.食事費用情報BindingSource, "食事提供費請求額", True))
        Me.txt食事提供費請求額.Location = New System.Drawing.Point(109, 75)
        Me.txt食事提供費請求額.Name = "txt食事提供費請求額"
        Me.txt食事提供費請求額.Size = New System.Drawing.Size(54, 19)
        Me.txt食事提供費請求額.TabIndex = 0
        Me.txt食事提供費請求額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt標準負担額_月額
        '
        Me.txt標準負担額_月額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.食事費用情報BindingSource, "標準負担額_月額", True))
        Me.txt標準負担額_月額.Location = New System.Drawing.Point(110, 53)
        Me.txt標準負担額_月額.Name = "txt標準負担額_月額"
        Me.txt標準負担額_月額.Size = New System.Drawing.Size(54, 19)
        Me.txt標準負担額_月額.TabIndex = 0
        Me.txt標準負担額_月額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt食事提供費合計
        '
        Me.txt食事提供費合計.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.食事費用情報BindingSource, "食事提供費合計", True))
        Me.txt食事提供費合計.Location = New System.Drawing.Point(110, 32)
        Me.txt食事提供費合計.Name = "txt食事提供費合計"
        Me.txt食事提供費合計.Size = New System.Drawing.Size(54, 19)
        Me.txt食事提供費合計.TabIndex = 0
        Me.txt食事提供費合計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt食事提供延べ日数
        '
        Me.txt食事提供延べ日数.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.食事費用情報BindingSource, "食事提供延べ日数", True))
        Me.txt食事提供延べ日数.Location = New System.Drawing.Point(139, 10)
        Me.txt食事提供延べ日数.Name = "txt食事提供延べ日数"
        Me.txt食事提供延べ日数.Size = New System.Drawing.Size(21, 19)
        Me.txt食事提供延べ日数.TabIndex = 0
        Me.txt食事提供延べ日数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(9, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "食事提供延べ日数："
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(3, 79)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "食事提供費請求額："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(9, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 12)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "食事提供費合計："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(4, 57)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(103, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "標準負担額(月額)："
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LavenderBlush
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.txt本人負担額)
        Me.Panel2.Controls.Add(Me.txt公費給付2)
        Me.Panel2.Controls.Add(Me.txt公費給付1)
        Me.Panel2.Controls.Add(Me.lbl円)
        Me.Panel2.Controls.Add(Me.lbl本人負担額)
        Me.Panel2.Location = New System.Drawing.Point(770, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(157, 85)
        Me.Panel2.TabIndex = 50
        '
        'txt本人負担額
        '
        Me.txt本人負担額.Location = New System.Drawing.Point(79, 55)
        Me.txt本人負担額.Name = "txt本人負担額"
        Me.txt本人負担額.Size = New System.Drawing.Size(47, 19)
        Me.txt本人負担額.TabIndex = 0
        Me.txt本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt公費給付2
        '
        Me.txt公費給付2.Location = New System.Drawing.Point(11, 32)
        Me.txt公費給付2.Name = "txt公費給付2"
        Me.txt公費給付2.Size = New System.Drawing.Size(125, 19)
        Me.txt公費給付2.TabIndex = 0
        '
        'txt公費給付1
        '
        Me.txt公費給付1.Location = New System.Drawing.Point(10, 10)
        Me.txt公費給付1.Name = "txt公費給付1"
        Me.txt公費給付1.Size = New System.Drawing.Size(125, 19)
        Me.txt公費給付1.TabIndex = 0
        '
        'lbl円
        '
        Me.lbl円.AutoSize = True
        Me.lbl円.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl円.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl円.Location = New System.Drawing.Point(130, 58)
        Me.lbl円.Name = "lbl円"
        Me.lbl円.Size = New System.Drawing.Size(17, 12)
        Me.lbl円.TabIndex = 0
        Me.lbl円.Text = "円"
        '
        'lbl本人負担額
        '
        Me.lbl本人負担額.AutoSize = True
        Me.lbl本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl本人負担額.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl本人負担額.Location = New System.Drawing.Point(4, 59)
        Me.lbl本人負担額.Name = "lbl本人負担額"
        Me.lbl本人負担額.Size = New System.Drawing.Size(71, 12)
        Me.lbl本人負担額.TabIndex = 0
        Me.lbl本人負担額.Text = "本人負担額："
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.TextBox1)
        Me.Panel4.Controls.Add(Me.Panel12)
        Me.Panel4.Controls.Add(Me.TextBox4)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Location = New System.Drawing.Point(19, 261)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(913, 366)
        Me.Panel4.TabIndex = 48
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Purple
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(31, 218)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(76, 19)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Text = " 提供サービス"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.DataGridView2)
        Me.Panel12.Location = New System.Drawing.Point(14, 227)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(882, 132)
        Me.Panel12.TabIndex = 4
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(17, 23)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowTemplate.Height = 21
        Me.DataGridView2.Size = New System.Drawing.Size(839, 97)
        Me.DataGridView2.TabIndex = 0
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Purple
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(19, 6)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(108, 19)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.Text = "　入力・更新・削除"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Info
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.DataGridView1)
        Me.Panel5.Controls.Add(Me.btn記入要領)
        Me.Panel5.Controls.Add(Me.txtサービスコード)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.TextBox9)
        Me.Panel5.Controls.Add(Me.cmd削除)
        Me.Panel5.Controls.Add(Me.cmd入力)
        Me.Panel5.Controls.Add(Me.時間帯2)
        Me.Panel5.Controls.Add(Me.摘要)
        Me.Panel5.Controls.Add(Me.時間帯1)
        Me.Panel5.Controls.Add(Me.回数)
        Me.Panel5.Controls.Add(Me.cbo介護報酬割引率)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Location = New System.Drawing.Point(0, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(913, 199)
        Me.Panel5.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(42, 37)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(817, 94)
        Me.DataGridView1.TabIndex = 15
        '
        'btn記入要領
        '
        Me.btn記入要領.BackColor = System.Drawing.Color.Blue
        Me.btn記入要領.ForeColor = System.Drawing.Color.White
        Me.btn記入要領.Location = New System.Drawing.Point(718, 4)
        Me.btn記入要領.Name = "btn記入要領"
        Me.btn記入要領.Size = New System.Drawing.Size(138, 23)
        Me.btn記入要領.TabIndex = 14
        Me.btn記入要領.Text = "提供サービス記入要領"
        Me.btn記入要領.UseVisualStyleBackColor = False
        '
        'txtサービスコード
        '
        Me.txtサービスコード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtサービスコード.Location = New System.Drawing.Point(130, 154)
        Me.txtサービスコード.Name = "txtサービスコード"
        Me.txtサービスコード.Size = New System.Drawing.Size(59, 19)
        Me.txtサービスコード.TabIndex = 12
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Blue
        Me.Label32.Location = New System.Drawing.Point(280, 14)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(278, 12)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "リストの中の該当する「サービスコード」をクリックしてください。"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.Purple
        Me.TextBox9.ForeColor = System.Drawing.Color.White
        Me.TextBox9.Location = New System.Drawing.Point(39, 11)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(182, 19)
        Me.TextBox9.TabIndex = 6
        Me.TextBox9.Text = " 介護給付費単位数サービスコード"
        '
        'cmd削除
        '
        Me.cmd削除.BackColor = System.Drawing.Color.LightSeaGreen
        Me.cmd削除.ForeColor = System.Drawing.Color.White
        Me.cmd削除.Location = New System.Drawing.Point(772, 164)
        Me.cmd削除.Name = "cmd削除"
        Me.cmd削除.Size = New System.Drawing.Size(84, 27)
        Me.cmd削除.TabIndex = 3
        Me.cmd削除.Text = "削除"
        Me.cmd削除.UseVisualStyleBackColor = False
        '
        'cmd入力
        '
        Me.cmd入力.BackColor = System.Drawing.Color.DarkViolet
        Me.cmd入力.ForeColor = System.Drawing.Color.White
        Me.cmd入力.Location = New System.Drawing.Point(772, 137)
        Me.cmd入力.Name = "cmd入力"
        Me.cmd入力.Size = New System.Drawing.Size(84, 27)
        Me.cmd入力.TabIndex = 3
        Me.cmd入力.Text = "入力／更新"
        Me.cmd入力.UseVisualStyleBackColor = False
        '
        '時間帯2
        '
        Me.時間帯2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.時間帯2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.時間帯2.Location = New System.Drawing.Point(424, 154)
        Me.時間帯2.Name = "時間帯2"
        Me.時間帯2.Size = New System.Drawing.Size(58, 19)
        Me.時間帯2.TabIndex = 2
        Me.時間帯2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '摘要
        '
        Me.摘要.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.摘要.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.摘要.Location = New System.Drawing.Point(523, 152)
        Me.摘要.Name = "摘要"
        Me.摘要.Size = New System.Drawing.Size(88, 19)
        Me.摘要.TabIndex = 2
        '
        '時間帯1
        '
        Me.時間帯1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.時間帯1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.時間帯1.Location = New System.Drawing.Point(349, 154)
        Me.時間帯1.Name = "時間帯1"
        Me.時間帯1.Size = New System.Drawing.Size(53, 19)
        Me.時間帯1.TabIndex = 2
        Me.時間帯1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '回数
        '
        Me.回数.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.回数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.回数.Location = New System.Drawing.Point(247, 153)
        Me.回数.Name = "回数"
        Me.回数.Size = New System.Drawing.Size(29, 19)
        Me.回数.TabIndex = 2
        Me.回数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbo介護報酬割引率
        '
        Me.cbo介護報酬割引率.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo介護報酬割引率.FormattingEnabled = True
        Me.cbo介護報酬割引率.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cbo介護報酬割引率.Location = New System.Drawing.Point(717, 154)
        Me.cbo介護報酬割引率.Name = "cbo介護報酬割引率"
        Me.cbo介護報酬割引率.Size = New System.Drawing.Size(43, 20)
        Me.cbo介護報酬割引率.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(489, 157)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "摘要："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(404, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "～"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(284, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "② 時間帯："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(195, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "② 回数："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(616, 156)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "介護報酬割引率："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(30, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "① サービスコード："
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.TextBox14)
        Me.TabPage2.Controls.Add(Me.TextBox10)
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.TabPage2.Controls.Add(Me.Panel8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(963, 630)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "実績フォロー"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.Blue
        Me.TextBox14.ForeColor = System.Drawing.Color.White
        Me.TextBox14.Location = New System.Drawing.Point(20, 524)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(101, 19)
        Me.TextBox14.TabIndex = 57
        Me.TextBox14.Text = "　帳票作成ボタン"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.Blue
        Me.TextBox10.ForeColor = System.Drawing.Color.White
        Me.TextBox10.Location = New System.Drawing.Point(39, 91)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(77, 19)
        Me.TextBox10.TabIndex = 54
        Me.TextBox10.Text = " 実績フォロー"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.cboサービスコード)
        Me.Panel7.Controls.Add(Me.TextBox12)
        Me.Panel7.Controls.Add(Me.Panel11)
        Me.Panel7.Controls.Add(Me.DateTimePicker1)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Panel6)
        Me.Panel7.Controls.Add(Me.Panel13)
        Me.Panel7.Location = New System.Drawing.Point(10, 100)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(901, 350)
        Me.Panel7.TabIndex = 53
        '
        'cboサービスコード
        '
        Me.cboサービスコード.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboサービスコード.FormattingEnabled = True
        Me.cboサービスコード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboサービスコード.Location = New System.Drawing.Point(144, 41)
        Me.cboサービスコード.Name = "cboサービスコード"
        Me.cboサービスコード.Size = New System.Drawing.Size(114, 23)
        Me.cboサービスコード.TabIndex = 10
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.Blue
        Me.TextBox12.ForeColor = System.Drawing.Color.White
        Me.TextBox12.Location = New System.Drawing.Point(417, 18)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(62, 19)
        Me.TextBox12.TabIndex = 7
        Me.TextBox12.Text = " 入力方法"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Controls.Add(Me.Label15)
        Me.Panel11.Controls.Add(Me.tgl実績削除)
        Me.Panel11.Controls.Add(Me.tgl実績)
        Me.Panel11.Controls.Add(Me.tgl計画削除)
        Me.Panel11.Controls.Add(Me.tgl計画)
        Me.Panel11.Controls.Add(Me.NumericUpDown個別一括)
        Me.Panel11.Controls.Add(Me.NumericUpDown実績)
        Me.Panel11.Controls.Add(Me.NumericUpDown計画)
        Me.Panel11.Controls.Add(Me.btn個別一括)
        Me.Panel11.Controls.Add(Me.txt一括日数)
        Me.Panel11.Controls.Add(Me.Label14)
        Me.Panel11.Controls.Add(Me.Label23)
        Me.Panel11.Controls.Add(Me.tgl一括)
        Me.Panel11.Location = New System.Drawing.Point(402, 27)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(459, 86)
        Me.Panel11.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Green
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(245, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 14)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = " 一括　"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Green
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(30, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 14)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = " 個別　"
        '
        'tgl実績削除
        '
        Me.tgl実績削除.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl実績削除.BackColor = System.Drawing.SystemColors.Control
        Me.tgl実績削除.Location = New System.Drawing.Point(141, 56)
        Me.tgl実績削除.Name = "tgl実績削除"
        Me.tgl実績削除.Size = New System.Drawing.Size(44, 22)
        Me.tgl実績削除.TabIndex = 6
        Me.tgl実績削除.TabStop = True
        Me.tgl実績削除.Text = "削除"
        Me.tgl実績削除.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl実績削除.UseVisualStyleBackColor = False
        '
        'tgl実績
        '
        Me.tgl実績.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl実績.BackColor = System.Drawing.SystemColors.Control
        Me.tgl実績.Location = New System.Drawing.Point(141, 33)
        Me.tgl実績.Name = "tgl実績"
        Me.tgl実績.Size = New System.Drawing.Size(44, 22)
        Me.tgl実績.TabIndex = 7
        Me.tgl実績.TabStop = True
        Me.tgl実績.Text = "実績"
        Me.tgl実績.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl実績.UseVisualStyleBackColor = False
        '
        'tgl計画削除
        '
        Me.tgl計画削除.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl計画削除.BackColor = System.Drawing.SystemColors.Control
        Me.tgl計画削除.Location = New System.Drawing.Point(29, 56)
        Me.tgl計画削除.Name = "tgl計画削除"
        Me.tgl計画削除.Size = New System.Drawing.Size(44, 22)
        Me.tgl計画削除.TabIndex = 4
        Me.tgl計画削除.TabStop = True
        Me.tgl計画削除.Text = "削除"
        Me.tgl計画削除.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl計画削除.UseVisualStyleBackColor = False
        '
        'tgl計画
        '
        Me.tgl計画.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl計画.BackColor = System.Drawing.SystemColors.Control
        Me.tgl計画.Location = New System.Drawing.Point(29, 33)
        Me.tgl計画.Name = "tgl計画"
        Me.tgl計画.Size = New System.Drawing.Size(44, 22)
        Me.tgl計画.TabIndex = 5
        Me.tgl計画.TabStop = True
        Me.tgl計画.Text = "計画"
        Me.tgl計画.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl計画.UseVisualStyleBackColor = False
        '
        'NumericUpDown個別一括
        '
        Me.NumericUpDown個別一括.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown個別一括.Location = New System.Drawing.Point(332, 55)
        Me.NumericUpDown個別一括.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.NumericUpDown個別一括.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown個別一括.Name = "NumericUpDown個別一括"
        Me.NumericUpDown個別一括.Size = New System.Drawing.Size(39, 22)
        Me.NumericUpDown個別一括.TabIndex = 9
        Me.NumericUpDown個別一括.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown個別一括.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown実績
        '
        Me.NumericUpDown実績.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown実績.Location = New System.Drawing.Point(186, 34)
        Me.NumericUpDown実績.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown実績.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown実績.Name = "NumericUpDown実績"
        Me.NumericUpDown実績.Size = New System.Drawing.Size(39, 22)
        Me.NumericUpDown実績.TabIndex = 9
        Me.NumericUpDown実績.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown実績.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown計画
        '
        Me.NumericUpDown計画.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NumericUpDown計画.Location = New System.Drawing.Point(74, 33)
        Me.NumericUpDown計画.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericUpDown計画.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown計画.Name = "NumericUpDown計画"
        Me.NumericUpDown計画.Size = New System.Drawing.Size(39, 22)
        Me.NumericUpDown計画.TabIndex = 8
        Me.NumericUpDown計画.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown計画.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btn個別一括
        '
        Me.btn個別一括.BackColor = System.Drawing.SystemColors.Control
        Me.btn個別一括.Location = New System.Drawing.Point(249, 53)
        Me.btn個別一括.Name = "btn個別一括"
        Me.btn個別一括.Size = New System.Drawing.Size(74, 24)
        Me.btn個別一括.TabIndex = 3
        Me.btn個別一括.Text = "個別一括"
        Me.btn個別一括.UseVisualStyleBackColor = False
        '
        'txt一括日数
        '
        Me.txt一括日数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt一括日数.Location = New System.Drawing.Point(332, 32)
        Me.txt一括日数.Name = "txt一括日数"
        Me.txt一括日数.Size = New System.Drawing.Size(27, 19)
        Me.txt一括日数.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(379, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "日置き"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(296, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 12)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "日数："
        '
        'tgl一括
        '
        Me.tgl一括.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl一括.AutoSize = True
        Me.tgl一括.BackColor = System.Drawing.SystemColors.Control
        Me.tgl一括.Location = New System.Drawing.Point(249, 31)
        Me.tgl一括.Name = "tgl一括"
        Me.tgl一括.Size = New System.Drawing.Size(39, 22)
        Me.tgl一括.TabIndex = 0
        Me.tgl一括.TabStop = True
        Me.tgl一括.Text = "一括"
        Me.tgl一括.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = ""
        Me.DateTimePicker1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(133, 82)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(220, 22)
        Me.DateTimePicker1.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(27, 87)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "サービス提供日："
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(38, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "サービスコード："
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lbl実31)
        Me.Panel6.Controls.Add(Me.lbl実6)
        Me.Panel6.Controls.Add(Me.lbl実29)
        Me.Panel6.Controls.Add(Me.lbl実9)
        Me.Panel6.Controls.Add(Me.lbl実30)
        Me.Panel6.Controls.Add(Me.lbl実8)
        Me.Panel6.Controls.Add(Me.lbl実7)
        Me.Panel6.Controls.Add(Me.lbl実11)
        Me.Panel6.Controls.Add(Me.lbl実28)
        Me.Panel6.Controls.Add(Me.lbl実5)
        Me.Panel6.Controls.Add(Me.lbl実10)
        Me.Panel6.Controls.Add(Me.lbl実12)
        Me.Panel6.Controls.Add(Me.lbl実27)
        Me.Panel6.Controls.Add(Me.lbl実4)
        Me.Panel6.Controls.Add(Me.lbl実22)
        Me.Panel6.Controls.Add(Me.lbl実3)
        Me.Panel6.Controls.Add(Me.lbl実26)
        Me.Panel6.Controls.Add(Me.lbl実2)
        Me.Panel6.Controls.Add(Me.lbl実23)
        Me.Panel6.Controls.Add(Me.lbl実1)
        Me.Panel6.Controls.Add(Me.lbl実25)
        Me.Panel6.Controls.Add(Me.lbl実13)
        Me.Panel6.Controls.Add(Me.lbl実24)
        Me.Panel6.Controls.Add(Me.lbl実16)
        Me.Panel6.Controls.Add(Me.lbl実15)
        Me.Panel6.Controls.Add(Me.lbl実17)
        Me.Panel6.Controls.Add(Me.lbl実14)
        Me.Panel6.Controls.Add(Me.lbl実18)
        Me.Panel6.Controls.Add(Me.lbl実19)
        Me.Panel6.Controls.Add(Me.lbl実21)
        Me.Panel6.Controls.Add(Me.lbl実20)
        Me.Panel6.Controls.Add(Me.DayofWeek30)
        Me.Panel6.Controls.Add(Me.DayofWeek24)
        Me.Panel6.Controls.Add(Me.DayofWeek23)
        Me.Panel6.Controls.Add(Me.DayofWeek22)
        Me.Panel6.Controls.Add(Me.DayofWeek26)
        Me.Panel6.Controls.Add(Me.DayofWeek21)
        Me.Panel6.Controls.Add(Me.DayofWeek27)
        Me.Panel6.Controls.Add(Me.DayofWeek25)
        Me.Panel6.Controls.Add(Me.DayofWeek20)
        Me.Panel6.Controls.Add(Me.DayofWeek19)
        Me.Panel6.Controls.Add(Me.DayofWeek18)
        Me.Panel6.Controls.Add(Me.DayofWeek29)
        Me.Panel6.Controls.Add(Me.DayofWeek28)
        Me.Panel6.Controls.Add(Me.DayofWeek31)
        Me.Panel6.Controls.Add(Me.DayofWeek1)
        Me.Panel6.Controls.Add(Me.DayofWeek17)
        Me.Panel6.Controls.Add(Me.DayofWeek2)
        Me.Panel6.Controls.Add(Me.DayofWeek16)
        Me.Panel6.Controls.Add(Me.DayofWeek3)
        Me.Panel6.Controls.Add(Me.DayofWeek15)
        Me.Panel6.Controls.Add(Me.DayofWeek4)
        Me.Panel6.Controls.Add(Me.DayofWeek14)
    End Sub

End Class
