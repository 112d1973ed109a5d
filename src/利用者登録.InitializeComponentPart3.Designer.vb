Partial Class 利用者登録
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'txt外泊日数
        '
        Me.txt外泊日数.Name = "txt外泊日数"
        Me.txt外泊日数.Size = New System.Drawing.Size(37, 19)
        Me.txt外泊日数.TabIndex = 1
        Me.txt外泊日数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(337, 18)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(59, 12)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "外泊日数："
        '
        'txt退所日
        '
        Me.txt退所日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt退所日.Location = New System.Drawing.Point(246, 14)
        Me.txt退所日.Name = "txt退所日"
        Me.txt退所日.Size = New System.Drawing.Size(67, 19)
        Me.txt退所日.TabIndex = 1
        Me.txt退所日.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(190, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 12)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "退所日："
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(43, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(47, 12)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "入所日："
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Black
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Location = New System.Drawing.Point(354, 326)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(294, 109)
        Me.Panel23.TabIndex = 6
        '
        'lbl社会福祉法人等による軽減
        '
        Me.lbl社会福祉法人等による軽減.BackColor = System.Drawing.Color.Blue
        Me.lbl社会福祉法人等による軽減.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl社会福祉法人等による軽減.ForeColor = System.Drawing.Color.White
        Me.lbl社会福祉法人等による軽減.Location = New System.Drawing.Point(54, 315)
        Me.lbl社会福祉法人等による軽減.Name = "lbl社会福祉法人等による軽減"
        Me.lbl社会福祉法人等による軽減.Size = New System.Drawing.Size(149, 15)
        Me.lbl社会福祉法人等による軽減.TabIndex = 5
        Me.lbl社会福祉法人等による軽減.Text = " 社会福祉法人等による軽減"
        '
        'pnl社会福祉法人等による軽減
        '
        Me.pnl社会福祉法人等による軽減.BackColor = System.Drawing.Color.DarkGray
        Me.pnl社会福祉法人等による軽減.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl社会福祉法人等による軽減.Controls.Add(Me.opt社旗福祉法人等による軽減無)
        Me.pnl社会福祉法人等による軽減.Controls.Add(Me.opt社旗福祉法人等による軽減有)
        Me.pnl社会福祉法人等による軽減.Controls.Add(Me.txt軽減率)
        Me.pnl社会福祉法人等による軽減.Controls.Add(Me.txt確認番号)
        Me.pnl社会福祉法人等による軽減.Controls.Add(Me.lbl軽減率)
        Me.pnl社会福祉法人等による軽減.Controls.Add(Me.lbl確認番号)
        Me.pnl社会福祉法人等による軽減.Location = New System.Drawing.Point(38, 322)
        Me.pnl社会福祉法人等による軽減.Name = "pnl社会福祉法人等による軽減"
        Me.pnl社会福祉法人等による軽減.Size = New System.Drawing.Size(287, 88)
        Me.pnl社会福祉法人等による軽減.TabIndex = 4
        '
        'opt社旗福祉法人等による軽減無
        '
        Me.opt社旗福祉法人等による軽減無.AutoSize = True
        Me.opt社旗福祉法人等による軽減無.ForeColor = System.Drawing.Color.White
        Me.opt社旗福祉法人等による軽減無.Location = New System.Drawing.Point(191, 34)
        Me.opt社旗福祉法人等による軽減無.Name = "opt社旗福祉法人等による軽減無"
        Me.opt社旗福祉法人等による軽減無.Size = New System.Drawing.Size(35, 16)
        Me.opt社旗福祉法人等による軽減無.TabIndex = 0
        Me.opt社旗福祉法人等による軽減無.TabStop = True
        Me.opt社旗福祉法人等による軽減無.Text = "無"
        Me.opt社旗福祉法人等による軽減無.UseVisualStyleBackColor = True
        '
        'opt社旗福祉法人等による軽減有
        '
        Me.opt社旗福祉法人等による軽減有.AutoSize = True
        Me.opt社旗福祉法人等による軽減有.ForeColor = System.Drawing.Color.White
        Me.opt社旗福祉法人等による軽減有.Location = New System.Drawing.Point(79, 34)
        Me.opt社旗福祉法人等による軽減有.Name = "opt社旗福祉法人等による軽減有"
        Me.opt社旗福祉法人等による軽減有.Size = New System.Drawing.Size(35, 16)
        Me.opt社旗福祉法人等による軽減有.TabIndex = 0
        Me.opt社旗福祉法人等による軽減有.TabStop = True
        Me.opt社旗福祉法人等による軽減有.Text = "有"
        Me.opt社旗福祉法人等による軽減有.UseVisualStyleBackColor = True
        '
        'txt軽減率
        '
        Me.txt軽減率.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt軽減率.Location = New System.Drawing.Point(196, 49)
        Me.txt軽減率.Name = "txt軽減率"
        Me.txt軽減率.Size = New System.Drawing.Size(56, 19)
        Me.txt軽減率.TabIndex = 1
        Me.txt軽減率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt確認番号
        '
        Me.txt確認番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt確認番号.Location = New System.Drawing.Point(196, 18)
        Me.txt確認番号.Name = "txt確認番号"
        Me.txt確認番号.Size = New System.Drawing.Size(67, 19)
        Me.txt確認番号.TabIndex = 1
        '
        'lbl軽減率
        '
        Me.lbl軽減率.AutoSize = True
        Me.lbl軽減率.ForeColor = System.Drawing.Color.White
        Me.lbl軽減率.Location = New System.Drawing.Point(132, 52)
        Me.lbl軽減率.Name = "lbl軽減率"
        Me.lbl軽減率.Size = New System.Drawing.Size(47, 12)
        Me.lbl軽減率.TabIndex = 0
        Me.lbl軽減率.Text = "軽減率："
        '
        'lbl確認番号
        '
        Me.lbl確認番号.AutoSize = True
        Me.lbl確認番号.ForeColor = System.Drawing.Color.White
        Me.lbl確認番号.Location = New System.Drawing.Point(120, 22)
        Me.lbl確認番号.Name = "lbl確認番号"
        Me.lbl確認番号.Size = New System.Drawing.Size(59, 12)
        Me.lbl確認番号.TabIndex = 0
        Me.lbl確認番号.Text = "確認番号："
        '
        'lbl退所後の状況
        '
        Me.lbl退所後の状況.BackColor = System.Drawing.Color.Blue
        Me.lbl退所後の状況.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl退所後の状況.ForeColor = System.Drawing.Color.White
        Me.lbl退所後の状況.Location = New System.Drawing.Point(51, 241)
        Me.lbl退所後の状況.Name = "lbl退所後の状況"
        Me.lbl退所後の状況.Size = New System.Drawing.Size(88, 15)
        Me.lbl退所後の状況.TabIndex = 3
        Me.lbl退所後の状況.Text = " 退所後の状況"
        '
        'lbl中止理由
        '
        Me.lbl中止理由.BackColor = System.Drawing.Color.Blue
        Me.lbl中止理由.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl中止理由.ForeColor = System.Drawing.Color.White
        Me.lbl中止理由.Location = New System.Drawing.Point(51, 137)
        Me.lbl中止理由.Name = "lbl中止理由"
        Me.lbl中止理由.Size = New System.Drawing.Size(67, 15)
        Me.lbl中止理由.TabIndex = 3
        Me.lbl中止理由.Text = " 中止理由"
        '
        'lbl受給期間
        '
        Me.lbl受給期間.BackColor = System.Drawing.Color.Blue
        Me.lbl受給期間.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl受給期間.ForeColor = System.Drawing.Color.White
        Me.lbl受給期間.Location = New System.Drawing.Point(55, 65)
        Me.lbl受給期間.Name = "lbl受給期間"
        Me.lbl受給期間.Size = New System.Drawing.Size(63, 15)
        Me.lbl受給期間.TabIndex = 3
        Me.lbl受給期間.Text = " 受給期間"
        '
        'pnl退所後の状況
        '
        Me.pnl退所後の状況.BackColor = System.Drawing.Color.Olive
        Me.pnl退所後の状況.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl退所後の状況.Controls.Add(Me.opt介護療養型医療施設入院2)
        Me.pnl退所後の状況.Controls.Add(Me.opt介護保険施設入所2)
        Me.pnl退所後の状況.Controls.Add(Me.optその他2)
        Me.pnl退所後の状況.Controls.Add(Me.opt介護福祉施設入所2)
        Me.pnl退所後の状況.Controls.Add(Me.opt死亡2)
        Me.pnl退所後の状況.Controls.Add(Me.opt医療機関入院2)
        Me.pnl退所後の状況.Controls.Add(Me.opt介護施設2)
        Me.pnl退所後の状況.Controls.Add(Me.opt居宅)
        Me.pnl退所後の状況.Location = New System.Drawing.Point(41, 250)
        Me.pnl退所後の状況.Name = "pnl退所後の状況"
        Me.pnl退所後の状況.Size = New System.Drawing.Size(847, 51)
        Me.pnl退所後の状況.TabIndex = 2
        '
        'opt介護療養型医療施設入院2
        '
        Me.opt介護療養型医療施設入院2.AutoSize = True
        Me.opt介護療養型医療施設入院2.ForeColor = System.Drawing.Color.White
        Me.opt介護療養型医療施設入院2.Location = New System.Drawing.Point(671, 16)
        Me.opt介護療養型医療施設入院2.Name = "opt介護療養型医療施設入院2"
        Me.opt介護療養型医療施設入院2.Size = New System.Drawing.Size(155, 16)
        Me.opt介護療養型医療施設入院2.TabIndex = 0
        Me.opt介護療養型医療施設入院2.TabStop = True
        Me.opt介護療養型医療施設入院2.Text = "介護療養型医療施設入院"
        Me.opt介護療養型医療施設入院2.UseVisualStyleBackColor = True
        '
        'opt介護保険施設入所2
        '
        Me.opt介護保険施設入所2.AutoSize = True
        Me.opt介護保険施設入所2.ForeColor = System.Drawing.Color.White
        Me.opt介護保険施設入所2.Location = New System.Drawing.Point(523, 16)
        Me.opt介護保険施設入所2.Name = "opt介護保険施設入所2"
        Me.opt介護保険施設入所2.Size = New System.Drawing.Size(143, 16)
        Me.opt介護保険施設入所2.TabIndex = 0
        Me.opt介護保険施設入所2.TabStop = True
        Me.opt介護保険施設入所2.Text = "介護老人保険施設入所"
        Me.opt介護保険施設入所2.UseVisualStyleBackColor = True
        '
        'optその他2
        '
        Me.optその他2.AutoSize = True
        Me.optその他2.ForeColor = System.Drawing.Color.White
        Me.optその他2.Location = New System.Drawing.Point(313, 16)
        Me.optその他2.Name = "optその他2"
        Me.optその他2.Size = New System.Drawing.Size(54, 16)
        Me.optその他2.TabIndex = 0
        Me.optその他2.TabStop = True
        Me.optその他2.Text = "その他"
        Me.optその他2.UseVisualStyleBackColor = True
        '
        'opt介護福祉施設入所2
        '
        Me.opt介護福祉施設入所2.AutoSize = True
        Me.opt介護福祉施設入所2.ForeColor = System.Drawing.Color.White
        Me.opt介護福祉施設入所2.Location = New System.Drawing.Point(374, 16)
        Me.opt介護福祉施設入所2.Name = "opt介護福祉施設入所2"
        Me.opt介護福祉施設入所2.Size = New System.Drawing.Size(143, 16)
        Me.opt介護福祉施設入所2.TabIndex = 0
        Me.opt介護福祉施設入所2.TabStop = True
        Me.opt介護福祉施設入所2.Text = "介護老人福祉施設入所"
        Me.opt介護福祉施設入所2.UseVisualStyleBackColor = True
        '
        'opt死亡2
        '
        Me.opt死亡2.AutoSize = True
        Me.opt死亡2.ForeColor = System.Drawing.Color.White
        Me.opt死亡2.Location = New System.Drawing.Point(259, 16)
        Me.opt死亡2.Name = "opt死亡2"
        Me.opt死亡2.Size = New System.Drawing.Size(47, 16)
        Me.opt死亡2.TabIndex = 0
        Me.opt死亡2.TabStop = True
        Me.opt死亡2.Text = "死亡"
        Me.opt死亡2.UseVisualStyleBackColor = True
        '
        'opt医療機関入院2
        '
        Me.opt医療機関入院2.AutoSize = True
        Me.opt医療機関入院2.ForeColor = System.Drawing.Color.White
        Me.opt医療機関入院2.Location = New System.Drawing.Point(156, 16)
        Me.opt医療機関入院2.Name = "opt医療機関入院2"
        Me.opt医療機関入院2.Size = New System.Drawing.Size(95, 16)
        Me.opt医療機関入院2.TabIndex = 0
        Me.opt医療機関入院2.TabStop = True
        Me.opt医療機関入院2.Text = "医療機関入院"
        Me.opt医療機関入院2.UseVisualStyleBackColor = True
        '
        'opt介護施設2
        '
        Me.opt介護施設2.AutoSize = True
        Me.opt介護施設2.ForeColor = System.Drawing.Color.White
        Me.opt介護施設2.Location = New System.Drawing.Point(78, 16)
        Me.opt介護施設2.Name = "opt介護施設2"
        Me.opt介護施設2.Size = New System.Drawing.Size(71, 16)
        Me.opt介護施設2.TabIndex = 0
        Me.opt介護施設2.TabStop = True
        Me.opt介護施設2.Text = "介護施設"
        Me.opt介護施設2.UseVisualStyleBackColor = True
        '
        'opt居宅
        '
        Me.opt居宅.AutoSize = True
        Me.opt居宅.ForeColor = System.Drawing.Color.White
        Me.opt居宅.Location = New System.Drawing.Point(14, 16)
        Me.opt居宅.Name = "opt居宅"
        Me.opt居宅.Size = New System.Drawing.Size(47, 16)
        Me.opt居宅.TabIndex = 0
        Me.opt居宅.TabStop = True
        Me.opt居宅.Text = "居宅"
        Me.opt居宅.UseVisualStyleBackColor = True
        '
        'pnl中止理由
        '
        Me.pnl中止理由.BackColor = System.Drawing.Color.Green
        Me.pnl中止理由.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl中止理由.Controls.Add(Me.opt介護療養型医療施設入院1)
        Me.pnl中止理由.Controls.Add(Me.opt介護保険施設入所1)
        Me.pnl中止理由.Controls.Add(Me.opt介護福祉施設入所1)
        Me.pnl中止理由.Controls.Add(Me.optその他1)
        Me.pnl中止理由.Controls.Add(Me.opt死亡1)
        Me.pnl中止理由.Controls.Add(Me.opt医療機関入院1)
        Me.pnl中止理由.Controls.Add(Me.opt介護施設1)
        Me.pnl中止理由.Controls.Add(Me.opt非該当)
        Me.pnl中止理由.Location = New System.Drawing.Point(39, 144)
        Me.pnl中止理由.Name = "pnl中止理由"
        Me.pnl中止理由.Size = New System.Drawing.Size(847, 51)
        Me.pnl中止理由.TabIndex = 2
        '
        'opt介護療養型医療施設入院1
        '
        Me.opt介護療養型医療施設入院1.AutoSize = True
        Me.opt介護療養型医療施設入院1.ForeColor = System.Drawing.Color.White
        Me.opt介護療養型医療施設入院1.Location = New System.Drawing.Point(671, 16)
        Me.opt介護療養型医療施設入院1.Name = "opt介護療養型医療施設入院1"
        Me.opt介護療養型医療施設入院1.Size = New System.Drawing.Size(155, 16)
        Me.opt介護療養型医療施設入院1.TabIndex = 0
        Me.opt介護療養型医療施設入院1.TabStop = True
        Me.opt介護療養型医療施設入院1.Text = "介護療養型医療施設入院"
        Me.opt介護療養型医療施設入院1.UseVisualStyleBackColor = True
        '
        'opt介護保険施設入所1
        '
        Me.opt介護保険施設入所1.AutoSize = True
        Me.opt介護保険施設入所1.ForeColor = System.Drawing.Color.White
        Me.opt介護保険施設入所1.Location = New System.Drawing.Point(523, 16)
        Me.opt介護保険施設入所1.Name = "opt介護保険施設入所1"
        Me.opt介護保険施設入所1.Size = New System.Drawing.Size(143, 16)
        Me.opt介護保険施設入所1.TabIndex = 0
        Me.opt介護保険施設入所1.TabStop = True
        Me.opt介護保険施設入所1.Text = "介護老人保険施設入所"
        Me.opt介護保険施設入所1.UseVisualStyleBackColor = True
        '
        'opt介護福祉施設入所1
        '
        Me.opt介護福祉施設入所1.AutoSize = True
        Me.opt介護福祉施設入所1.ForeColor = System.Drawing.Color.White
        Me.opt介護福祉施設入所1.Location = New System.Drawing.Point(374, 16)
        Me.opt介護福祉施設入所1.Name = "opt介護福祉施設入所1"
        Me.opt介護福祉施設入所1.Size = New System.Drawing.Size(143, 16)
        Me.opt介護福祉施設入所1.TabIndex = 0
        Me.opt介護福祉施設入所1.TabStop = True
        Me.opt介護福祉施設入所1.Text = "介護老人福祉施設入所"
        Me.opt介護福祉施設入所1.UseVisualStyleBackColor = True
        '
        'optその他1
        '
        Me.optその他1.AutoSize = True
        Me.optその他1.ForeColor = System.Drawing.Color.White
        Me.optその他1.Location = New System.Drawing.Point(313, 16)
        Me.optその他1.Name = "optその他1"
        Me.optその他1.Size = New System.Drawing.Size(54, 16)
        Me.optその他1.TabIndex = 0
        Me.optその他1.TabStop = True
        Me.optその他1.Text = "その他"
        Me.optその他1.UseVisualStyleBackColor = True
        '
        'opt死亡1
        '
        Me.opt死亡1.AutoSize = True
        Me.opt死亡1.ForeColor = System.Drawing.Color.White
        Me.opt死亡1.Location = New System.Drawing.Point(259, 16)
        Me.opt死亡1.Name = "opt死亡1"
        Me.opt死亡1.Size = New System.Drawing.Size(47, 16)
        Me.opt死亡1.TabIndex = 0
        Me.opt死亡1.TabStop = True
        Me.opt死亡1.Text = "死亡"
        Me.opt死亡1.UseVisualStyleBackColor = True
        '
        'opt医療機関入院1
        '
        Me.opt医療機関入院1.AutoSize = True
        Me.opt医療機関入院1.ForeColor = System.Drawing.Color.White
        Me.opt医療機関入院1.Location = New System.Drawing.Point(157, 16)
        Me.opt医療機関入院1.Name = "opt医療機関入院1"
        Me.opt医療機関入院1.Size = New System.Drawing.Size(95, 16)
        Me.opt医療機関入院1.TabIndex = 0
        Me.opt医療機関入院1.TabStop = True
        Me.opt医療機関入院1.Text = "医療機関入院"
        Me.opt医療機関入院1.UseVisualStyleBackColor = True
        '
        'opt介護施設1
        '
        Me.opt介護施設1.AutoSize = True
        Me.opt介護施設1.ForeColor = System.Drawing.Color.White
        Me.opt介護施設1.Location = New System.Drawing.Point(80, 16)
        Me.opt介護施設1.Name = "opt介護施設1"
        Me.opt介護施設1.Size = New System.Drawing.Size(71, 16)
        Me.opt介護施設1.TabIndex = 0
        Me.opt介護施設1.TabStop = True
        Me.opt介護施設1.Text = "介護施設"
        Me.opt介護施設1.UseVisualStyleBackColor = True
        '
        'opt非該当
        '
        Me.opt非該当.AutoSize = True
        Me.opt非該当.ForeColor = System.Drawing.Color.White
        Me.opt非該当.Location = New System.Drawing.Point(14, 16)
        Me.opt非該当.Name = "opt非該当"
        Me.opt非該当.Size = New System.Drawing.Size(59, 16)
        Me.opt非該当.TabIndex = 0
        Me.opt非該当.TabStop = True
        Me.opt非該当.Text = "非該当"
        Me.opt非該当.UseVisualStyleBackColor = True
        '
        'pnl受給期間
        '
        Me.pnl受給期間.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnl受給期間.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl受給期間.Controls.Add(Me.txt受給中止日)
        Me.pnl受給期間.Controls.Add(Me.Label37)
        Me.pnl受給期間.Controls.Add(Me.txt受給開始日)
        Me.pnl受給期間.Controls.Add(Me.Label33)
        Me.pnl受給期間.Location = New System.Drawing.Point(39, 72)
        Me.pnl受給期間.Name = "pnl受給期間"
        Me.pnl受給期間.Size = New System.Drawing.Size(397, 51)
        Me.pnl受給期間.TabIndex = 2
        '
        'txt受給中止日
        '
        Me.txt受給中止日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt受給中止日.Location = New System.Drawing.Point(292, 14)
        Me.txt受給中止日.Name = "txt受給中止日"
        Me.txt受給中止日.Size = New System.Drawing.Size(67, 19)
        Me.txt受給中止日.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(216, 18)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(71, 12)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "受給中止日："
        '
        'txt受給開始日
        '
        Me.txt受給開始日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt受給開始日.Location = New System.Drawing.Point(119, 14)
        Me.txt受給開始日.Name = "txt受給開始日"
        Me.txt受給開始日.Size = New System.Drawing.Size(67, 19)
        Me.txt受給開始日.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(43, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 12)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "受給開始日："
        '
        'TabPage6
        '
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.Panel29)
        Me.TabPage6.Controls.Add(Me.TextBox6)
        Me.TabPage6.Controls.Add(Me.Panel27)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(938, 524)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "サービス提供事業者"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Azure
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel29.Controls.Add(Me.Label56)
        Me.Panel29.Controls.Add(Me.DataGridView3)
        Me.Panel29.Controls.Add(Me.TextBox23)
        Me.Panel29.Controls.Add(Me.TextBox22)
        Me.Panel29.Controls.Add(Me.介護支援事業者DataGridView)
        Me.Panel29.Location = New System.Drawing.Point(44, 271)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(841, 205)
        Me.Panel29.TabIndex = 2
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Blue
        Me.Label56.Location = New System.Drawing.Point(735, 36)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(55, 12)
        Me.Label56.TabIndex = 9
        Me.Label56.Text = "単位：　円"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Location = New System.Drawing.Point(424, 59)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowTemplate.Height = 21
        Me.DataGridView3.Size = New System.Drawing.Size(378, 81)
        Me.DataGridView3.TabIndex = 8
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.Blue
        Me.TextBox23.ForeColor = System.Drawing.Color.White
        Me.TextBox23.Location = New System.Drawing.Point(425, 38)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(112, 19)
        Me.TextBox23.TabIndex = 6
        Me.TextBox23.Text = " 地域区分単位単価"
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.Blue
        Me.TextBox22.ForeColor = System.Drawing.Color.White
        Me.TextBox22.Location = New System.Drawing.Point(36, 38)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(175, 19)
        Me.TextBox22.TabIndex = 6
        Me.TextBox22.Text = "  居宅介護支援事業所(依頼元)"
        '
        '介護支援事業者DataGridView
        '
        Me.介護支援事業者DataGridView.AutoGenerateColumns = False
        Me.介護支援事業者DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護支援事業者DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.整理番号DataGridViewTextBoxColumn, Me.事業所番号DataGridViewTextBoxColumn, Me.事業所名DataGridViewTextBoxColumn, Me.郵便番号DataGridViewTextBoxColumn, Me.住所DataGridViewTextBoxColumn, Me.連絡先DataGridViewTextBoxColumn, Me.担当DataGridViewTextBoxColumn, Me.メールアドレスDataGridViewTextBoxColumn})
        Me.介護支援事業者DataGridView.DataSource = Me.介護支援事業者BindingSource
        Me.介護支援事業者DataGridView.Location = New System.Drawing.Point(38, 59)
        Me.介護支援事業者DataGridView.Name = "介護支援事業者DataGridView"
        Me.介護支援事業者DataGridView.RowTemplate.Height = 21
        Me.介護支援事業者DataGridView.Size = New System.Drawing.Size(359, 81)
        Me.介護支援事業者DataGridView.TabIndex = 0
        '
        '整理番号DataGridViewTextBoxColumn
        '
        Me.整理番号DataGridViewTextBoxColumn.DataPropertyName = "整理番号"
        Me.整理番号DataGridViewTextBoxColumn.HeaderText = "整理番号"
        Me.整理番号DataGridViewTextBoxColumn.Name = "整理番号DataGridViewTextBoxColumn"
        '
        '事業所番号DataGridViewTextBoxColumn
        '
        Me.事業所番号DataGridViewTextBoxColumn.DataPropertyName = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn.HeaderText = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn.Name = "事業所番号DataGridViewTextBoxColumn"
        '
        '事業所名DataGridViewTextBoxColumn
        '
        Me.事業所名DataGridViewTextBoxColumn.DataPropertyName = "事業所名"
        Me.事業所名DataGridViewTextBoxColumn.HeaderText = "事業所名"
        Me.事業所名DataGridViewTextBoxColumn.Name = "事業所名DataGridViewTextBoxColumn"
        '
        '郵便番号DataGridViewTextBoxColumn
        '
        Me.郵便番号DataGridViewTextBoxColumn.DataPropertyName = "郵便番号"
        Me.郵便番号DataGridViewTextBoxColumn.HeaderText = "郵便番号"
        Me.郵便番号DataGridViewTextBoxColumn.Name = "郵便番号DataGridViewTextBoxColumn"
        '
        '住所DataGridViewTextBoxColumn
        '
        Me.住所DataGridViewTextBoxColumn.DataPropertyName = "住所"
        Me.住所DataGridViewTextBoxColumn.HeaderText = "住所"
        Me.住所DataGridViewTextBoxColumn.Name = "住所DataGridViewTextBoxColumn"
        '
        '連絡先DataGridViewTextBoxColumn
        '
        Me.連絡先DataGridViewTextBoxColumn.DataPropertyName = "連絡先"
        Me.連絡先DataGridViewTextBoxColumn.HeaderText = "連絡先"
        Me.連絡先DataGridViewTextBoxColumn.Name = "連絡先DataGridViewTextBoxColumn"
        '
        '担当DataGridViewTextBoxColumn
        '
        Me.担当DataGridViewTextBoxColumn.DataPropertyName = "担当"
        Me.担当DataGridViewTextBoxColumn.HeaderText = "担当"
        Me.担当DataGridViewTextBoxColumn.Name = "担当DataGridViewTextBoxColumn"
        '
        'メールアドレスDataGridViewTextBoxColumn
        '
        Me.メールアドレスDataGridViewTextBoxColumn.DataPropertyName = "メールアドレス"
        Me.メールアドレスDataGridViewTextBoxColumn.HeaderText = "メールアドレス"
        Me.メールアドレスDataGridViewTextBoxColumn.Name = "メールアドレスDataGridViewTextBoxColumn"
        '
        '介護支援事業者BindingSource
        '
        Me.介護支援事業者BindingSource.DataMember = "介護支援事業者"
        Me.介護支援事業者BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Blue
        Me.TextBox6.ForeColor = System.Drawing.Color.White
        Me.TextBox6.Location = New System.Drawing.Point(65, 21)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(160, 19)
        Me.TextBox6.TabIndex = 1
        Me.TextBox6.Text = " 請求事業者／サービス事業所"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel27.Controls.Add(Me.txt地域区分単位単価)
        Me.Panel27.Controls.Add(Me.Panel4)
        Me.Panel27.Controls.Add(Me.Panel2)
        Me.Panel27.Controls.Add(Me.cbo居住環境)
        Me.Panel27.Controls.Add(Me.居住環境ラベル)
        Me.Panel27.Controls.Add(Me.担当介護支援専門員番号)
        Me.Panel27.Controls.Add(Me.lbl担当介護支援専門員番号)
        Me.Panel27.Controls.Add(Me.TextBox21)
        Me.Panel27.Controls.Add(Me.Panel28)
        Me.Panel27.Controls.Add(Me.cboサービス識別)
        Me.Panel27.Controls.Add(Me.btn郵便番号住所変換1)
        Me.Panel27.Controls.Add(Me.郵便番号)
        Me.Panel27.Controls.Add(Me.居宅サービス業者事業所連絡先)
        Me.Panel27.Controls.Add(Me.Label50)
        Me.Panel27.Controls.Add(Me.txt級地区分)
        Me.Panel27.Controls.Add(Me.居宅サービス業者事業所名)
        Me.Panel27.Controls.Add(Me.居宅サービス業者事業所所在地)
        Me.Panel27.Controls.Add(Me.Label13)
        Me.Panel27.Controls.Add(Me.Label54)
        Me.Panel27.Controls.Add(Me.Label52)
        Me.Panel27.Controls.Add(Me.Label44)
        Me.Panel27.Controls.Add(Me.Label48)
        Me.Panel27.Controls.Add(Me.居宅サービス業者番号)
        Me.Panel27.Controls.Add(Me.Label36)
        Me.Panel27.Location = New System.Drawing.Point(44, 30)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(845, 235)
        Me.Panel27.TabIndex = 0
        '
        'txt地域区分単位単価
        '
        Me.txt地域区分単位単価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地域区分単位単価.Location = New System.Drawing.Point(163, 170)
        Me.txt地域区分単位単価.Mask = "##.##"
        Me.txt地域区分単位単価.Name = "txt地域区分単位単価"
        Me.txt地域区分単位単価.Size = New System.Drawing.Size(83, 22)
        Me.txt地域区分単位単価.TabIndex = 12
        Me.txt地域区分単位単価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Info
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Location = New System.Drawing.Point(527, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(293, 48)
        Me.Panel4.TabIndex = 11
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(8, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(277, 26)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "市町村で「地域区分単位数単価」が設定されている" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "場合は、その単位数単価に書き換えること。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(531, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(293, 48)
        Me.Panel2.TabIndex = 11
        '
        'cbo居住環境
        '
        Me.cbo居住環境.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "居住環境", True))
        Me.cbo居住環境.DisplayMember = "居住環境"
        Me.cbo居住環境.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo居住環境.DropDownWidth = 600
        Me.cbo居住環境.FormattingEnabled = True
        Me.cbo居住環境.Location = New System.Drawing.Point(680, 167)
        Me.cbo居住環境.Name = "cbo居住環境"
        Me.cbo居住環境.Size = New System.Drawing.Size(115, 20)
        Me.cbo居住環境.TabIndex = 10
        Me.cbo居住環境.ValueMember = "居住環境"
        '
        'サービス提供事業者BindingSource
        '
        Me.サービス提供事業者BindingSource.DataMember = "サービス提供事業者"
        Me.サービス提供事業者BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '居住環境ラベル
        '
        Me.居住環境ラベル.BackColor = System.Drawing.Color.Lime
        Me.居住環境ラベル.ForeColor = System.Drawing.Color.Black
        Me.居住環境ラベル.Location = New System.Drawing.Point(599, 168)
        Me.居住環境ラベル.Name = "居住環境ラベル"
        Me.居住環境ラベル.Size = New System.Drawing.Size(69, 19)
        Me.居住環境ラベル.TabIndex = 6
        Me.居住環境ラベル.Text = " 居住環境"
        '
        '担当介護支援専門員番号
        '
        Me.担当介護支援専門員番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "担当介護支援専門員番号", True))
        Me.担当介護支援専門員番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.担当介護支援専門員番号.Location = New System.Drawing.Point(679, 142)
        Me.担当介護支援専門員番号.Name = "担当介護支援専門員番号"
        Me.担当介護支援専門員番号.Size = New System.Drawing.Size(98, 19)
        Me.担当介護支援専門員番号.TabIndex = 8
        '
        'lbl担当介護支援専門員番号
        '
        Me.lbl担当介護支援専門員番号.AutoSize = True
        Me.lbl担当介護支援専門員番号.Location = New System.Drawing.Point(533, 145)
        Me.lbl担当介護支援専門員番号.Name = "lbl担当介護支援専門員番号"
        Me.lbl担当介護支援専門員番号.Size = New System.Drawing.Size(139, 12)
        Me.lbl担当介護支援専門員番号.TabIndex = 7
        Me.lbl担当介護支援専門員番号.Text = "担当介護支援専門員番号:"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.Blue
        Me.TextBox21.ForeColor = System.Drawing.Color.White
        Me.TextBox21.Location = New System.Drawing.Point(351, 135)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(134, 19)
        Me.TextBox21.TabIndex = 6
        Me.TextBox21.Text = " 介護報酬割引率の設定"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.opt割引率設定無)
        Me.Panel28.Controls.Add(Me.opt割引率設定有)
        Me.Panel28.Location = New System.Drawing.Point(341, 144)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(179, 57)
        Me.Panel28.TabIndex = 5
        '
        'opt割引率設定無
        '
        Me.opt割引率設定無.AutoSize = True
        Me.opt割引率設定無.ForeColor = System.Drawing.Color.White
        Me.opt割引率設定無.Location = New System.Drawing.Point(107, 22)
        Me.opt割引率設定無.Name = "opt割引率設定無"
        Me.opt割引率設定無.Size = New System.Drawing.Size(35, 16)
        Me.opt割引率設定無.TabIndex = 0
        Me.opt割引率設定無.TabStop = True
        Me.opt割引率設定無.Text = "無"
        Me.opt割引率設定無.UseVisualStyleBackColor = True
        '
        'opt割引率設定有
        '
        Me.opt割引率設定有.AutoSize = True
        Me.opt割引率設定有.ForeColor = System.Drawing.Color.White
        Me.opt割引率設定有.Location = New System.Drawing.Point(33, 22)
        Me.opt割引率設定有.Name = "opt割引率設定有"
        Me.opt割引率設定有.Size = New System.Drawing.Size(35, 16)
        Me.opt割引率設定有.TabIndex = 0
        Me.opt割引率設定有.TabStop = True
        Me.opt割引率設定有.Text = "有"
        Me.opt割引率設定有.UseVisualStyleBackColor = True
        '
        'cboサービス識別
        '
        Me.cboサービス識別.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "サービス識別", True))
        Me.cboサービス識別.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboサービス識別.FormattingEnabled = True
        Me.cboサービス識別.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboサービス識別.Items.AddRange(New Object() {"指定事業所", "基準該当事業所", "相当サービス事業所", "その他", "地域密着型事業所", "混在型事業所Ⅰ", "混在型事業所Ⅱ"})
        Me.cboサービス識別.Location = New System.Drawing.Point(166, 196)
        Me.cboサービス識別.Name = "cboサービス識別"
        Me.cboサービス識別.Size = New System.Drawing.Size(146, 23)
        Me.cboサービス識別.TabIndex = 4
        '
        'btn郵便番号住所変換1
        '
        Me.btn郵便番号住所変換1.BackColor = System.Drawing.Color.Green
        Me.btn郵便番号住所変換1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn郵便番号住所変換1.ForeColor = System.Drawing.Color.White
        Me.btn郵便番号住所変換1.Location = New System.Drawing.Point(254, 86)
        Me.btn郵便番号住所変換1.Name = "btn郵便番号住所変換1"
        Me.btn郵便番号住所変換1.Size = New System.Drawing.Size(103, 27)
        Me.btn郵便番号住所変換1.TabIndex = 3
        Me.btn郵便番号住所変換1.Text = "〒 ⇒ 住所変換"
        Me.btn郵便番号住所変換1.UseVisualStyleBackColor = False
        '
        '郵便番号
        '
        Me.郵便番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "郵便番号", True))
        Me.郵便番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.郵便番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.郵便番号.Location = New System.Drawing.Point(163, 90)
        Me.郵便番号.Mask = "000-0000"
        Me.郵便番号.Name = "郵便番号"
        Me.郵便番号.Size = New System.Drawing.Size(83, 22)
        Me.郵便番号.TabIndex = 2
        '
        '居宅サービス業者事業所連絡先
        '
        Me.居宅サービス業者事業所連絡先.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "居宅サービス業者事業所連絡先", True))
        Me.居宅サービス業者事業所連絡先.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.居宅サービス業者事業所連絡先.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.居宅サービス業者事業所連絡先.Location = New System.Drawing.Point(163, 116)
        Me.居宅サービス業者事業所連絡先.Name = "居宅サービス業者事業所連絡先"
        Me.居宅サービス業者事業所連絡先.Size = New System.Drawing.Size(149, 22)
        Me.居宅サービス業者事業所連絡先.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(73, 119)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(85, 15)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "連絡先　☏："
        '
        'txt級地区分
        '
        Me.txt級地区分.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "級地区分", True))
        Me.txt級地区分.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt級地区分.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt級地区分.Location = New System.Drawing.Point(163, 143)
        Me.txt級地区分.Name = "txt級地区分"
        Me.txt級地区分.Size = New System.Drawing.Size(83, 22)
        Me.txt級地区分.TabIndex = 1
        '
        '居宅サービス業者事業所名
        '
        Me.居宅サービス業者事業所名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "居宅サービス業者事業所名", True))
        Me.居宅サービス業者事業所名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.居宅サービス業者事業所名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.居宅サービス業者事業所名.Location = New System.Drawing.Point(163, 56)
        Me.居宅サービス業者事業所名.Name = "居宅サービス業者事業所名"
        Me.居宅サービス業者事業所名.Size = New System.Drawing.Size(311, 22)
        Me.居宅サービス業者事業所名.TabIndex = 1
        '
        '居宅サービス業者事業所所在地
        '
        Me.居宅サービス業者事業所所在地.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "居宅サービス業者事業所所在地", True))
        Me.居宅サービス業者事業所所在地.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.居宅サービス業者事業所所在地.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.居宅サービス業者事業所所在地.Location = New System.Drawing.Point(361, 90)
        Me.居宅サービス業者事業所所在地.Name = "居宅サービス業者事業所所在地"
        Me.居宅サービス業者事業所所在地.Size = New System.Drawing.Size(459, 22)
        Me.居宅サービス業者事業所所在地.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(7, 173)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "地域区分単位数単価："
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(65, 199)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(91, 15)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "サービス識別："
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(82, 146)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(75, 15)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "地域区分："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(82, 61)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 15)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "事業所名："
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.Location = New System.Drawing.Point(52, 93)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(105, 15)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "事業所所在地："
        '
        '居宅サービス業者番号
        '
        Me.居宅サービス業者番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.居宅サービス業者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.居宅サービス業者番号.Location = New System.Drawing.Point(163, 28)
        Me.居宅サービス業者番号.Name = "居宅サービス業者番号"
        Me.居宅サービス業者番号.Size = New System.Drawing.Size(149, 22)
        Me.居宅サービス業者番号.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(68, 33)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 15)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "事業所番号："
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.TextBox16)
        Me.TabPage5.Controls.Add(Me.TextBox15)
        Me.TabPage5.Controls.Add(Me.Panel26)
        Me.TabPage5.Controls.Add(Me.Panel25)
        Me.TabPage5.Controls.Add(Me.Panel22)
        Me.TabPage5.Controls.Add(Me.Panel20)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(938, 524)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "保険者／種類支給限度基準額"
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.Blue
        Me.TextBox16.ForeColor = System.Drawing.Color.White
        Me.TextBox16.Location = New System.Drawing.Point(49, 191)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(132, 19)
        Me.TextBox16.TabIndex = 4
        Me.TextBox16.Text = "種類支給限度基準額"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.Blue
        Me.TextBox15.ForeColor = System.Drawing.Color.White
        Me.TextBox15.Location = New System.Drawing.Point(44, 25)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(137, 19)
        Me.TextBox15.TabIndex = 1
        Me.TextBox15.Text = "　保険者/被保険者番号"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel26.Controls.Add(Me.ComboBox1)
        Me.Panel26.Controls.Add(Me.Label59)
        Me.Panel26.Controls.Add(Me.Label57)
        Me.Panel26.Controls.Add(Me.Label55)
        Me.Panel26.Controls.Add(Me.lbl単位12)
        Me.Panel26.Controls.Add(Me.lbl単位11)
        Me.Panel26.Controls.Add(Me.Label53)
        Me.Panel26.Controls.Add(Me.lbl単位10)
        Me.Panel26.Controls.Add(Me.Label51)
        Me.Panel26.Controls.Add(Me.lbl単位9)
        Me.Panel26.Controls.Add(Me.Label49)
        Me.Panel26.Controls.Add(Me.Label67)
        Me.Panel26.Controls.Add(Me.Label47)
        Me.Panel26.Controls.Add(Me.lbl種類支給7)
        Me.Panel26.Controls.Add(Me.lbl種類支給6)
        Me.Panel26.Controls.Add(Me.種類支給限度額7)
        Me.Panel26.Controls.Add(Me.lbl種類支給5)
        Me.Panel26.Controls.Add(Me.種類支給限度額6)
        Me.Panel26.Controls.Add(Me.lbl種類支給12)
        Me.Panel26.Controls.Add(Me.lbl種類支給11)
        Me.Panel26.Controls.Add(Me.lbl種類支給4)
        Me.Panel26.Controls.Add(Me.種類支給限度額5)
        Me.Panel26.Controls.Add(Me.lbl種類支給10)
        Me.Panel26.Controls.Add(Me.lbl種類支給3)
        Me.Panel26.Controls.Add(Me.種類支給限度額12)
        Me.Panel26.Controls.Add(Me.種類支給限度額11)
        Me.Panel26.Controls.Add(Me.種類支給限度額4)
        Me.Panel26.Controls.Add(Me.lbl種類支給9)
        Me.Panel26.Controls.Add(Me.lbl種類支給2)
        Me.Panel26.Controls.Add(Me.種類支給限度額10)
        Me.Panel26.Controls.Add(Me.種類支給限度額3)
        Me.Panel26.Controls.Add(Me.lbl種類支給8)
        Me.Panel26.Controls.Add(Me.種類支給限度額9)
        Me.Panel26.Controls.Add(Me.lbl種類支給1)
        Me.Panel26.Controls.Add(Me.種類支給限度額2)
        Me.Panel26.Controls.Add(Me.種類支給限度額8)
        Me.Panel26.Controls.Add(Me.Label41)
        Me.Panel26.Controls.Add(Me.種類支給限度額1)
        Me.Panel26.Location = New System.Drawing.Point(33, 199)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(845, 279)
        Me.Panel26.TabIndex = 3
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"要支援1", "要支援2", "要介護1", "要介護2", "要介護3", "要介護4", "要介護5"})
        Me.ComboBox1.Location = New System.Drawing.Point(219, 19)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(97, 23)
        Me.ComboBox1.TabIndex = 1
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(323, 238)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(37, 15)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "単位"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Blue
        Me.Label57.Location = New System.Drawing.Point(324, 209)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(37, 15)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "単位"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Label55.Location = New System.Drawing.Point(324, 179)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(37, 15)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "単位"
        '
        'lbl単位12
        '
        Me.lbl単位12.AutoSize = True
        Me.lbl単位12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl単位12.ForeColor = System.Drawing.Color.Blue
        Me.lbl単位12.Location = New System.Drawing.Point(745, 182)
        Me.lbl単位12.Name = "lbl単位12"
        Me.lbl単位12.Size = New System.Drawing.Size(37, 15)
        Me.lbl単位12.TabIndex = 0
        Me.lbl単位12.Text = "単位"
        '
        'lbl単位11
        '
        Me.lbl単位11.AutoSize = True
        Me.lbl単位11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl単位11.ForeColor = System.Drawing.Color.Blue
        Me.lbl単位11.Location = New System.Drawing.Point(745, 148)
        Me.lbl単位11.Name = "lbl単位11"
        Me.lbl単位11.Size = New System.Drawing.Size(37, 15)
        Me.lbl単位11.TabIndex = 0
        Me.lbl単位11.Text = "単位"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Blue
        Me.Label53.Location = New System.Drawing.Point(324, 148)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(37, 15)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "単位"
        '
        'lbl単位10
        '
        Me.lbl単位10.AutoSize = True
        Me.lbl単位10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl単位10.ForeColor = System.Drawing.Color.Blue
    End Sub
End Class
