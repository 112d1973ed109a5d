Partial Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(963, 630)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "提供サービス"
        '
        'pnl地域密着型
        '
        Me.pnl地域密着型.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnl地域密着型.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl地域密着型.Controls.Add(Me.tgl認知症対応型通所介護)
        Me.pnl地域密着型.Controls.Add(Me.tgl地域密着型特定施設入居者生活介護短期利用以外)
        Me.pnl地域密着型.Controls.Add(Me.tgl特定入所者介護地域密着型)
        Me.pnl地域密着型.Controls.Add(Me.tgl介護予防認知症対応型共同生活介護短期利用以外)
        Me.pnl地域密着型.Controls.Add(Me.tgl介護予防小規模多機能型居宅介護短期利用)
        Me.pnl地域密着型.Controls.Add(Me.tgl複合型サービス短期利用)
        Me.pnl地域密着型.Controls.Add(Me.tgl複合型サービス短期利用以外)
        Me.pnl地域密着型.Controls.Add(Me.tgl認知症対応型共同生活介護短期利用)
        Me.pnl地域密着型.Controls.Add(Me.tgl認知症対応型共同生活介護短期利用以外)
        Me.pnl地域密着型.Controls.Add(Me.tgl小規模多機能型居宅介護短期利用)
        Me.pnl地域密着型.Controls.Add(Me.tgl介護予防小規模多機能型居宅介護短期利用以外)
        Me.pnl地域密着型.Controls.Add(Me.tgl介護予防認知症対応型共同生活介護短期利用)
        Me.pnl地域密着型.Controls.Add(Me.tgl地域密着型通所介護)
        Me.pnl地域密着型.Controls.Add(Me.tgl介護予防認知症対応型通所介護)
        Me.pnl地域密着型.Controls.Add(Me.tgl地域密着型介護老人福祉施設入所者生活介護)
        Me.pnl地域密着型.Controls.Add(Me.tgl小規模多機能型居宅介護短期利用以外)
        Me.pnl地域密着型.Controls.Add(Me.tgl地域密着型特定施設入居者生活介護短期利用)
        Me.pnl地域密着型.Controls.Add(Me.tgl夜間対応型訪問介護)
        Me.pnl地域密着型.Controls.Add(Me.tgl定期巡回随時対応訪問介護訪問看護)
        Me.pnl地域密着型.Location = New System.Drawing.Point(16, 29)
        Me.pnl地域密着型.Name = "pnl地域密着型"
        Me.pnl地域密着型.Size = New System.Drawing.Size(747, 181)
        Me.pnl地域密着型.TabIndex = 296
        '
        'tgl認知症対応型通所介護
        '
        Me.tgl認知症対応型通所介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl認知症対応型通所介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl認知症対応型通所介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl認知症対応型通所介護.Location = New System.Drawing.Point(403, 14)
        Me.tgl認知症対応型通所介護.Name = "tgl認知症対応型通所介護"
        Me.tgl認知症対応型通所介護.Size = New System.Drawing.Size(145, 23)
        Me.tgl認知症対応型通所介護.TabIndex = 0
        Me.tgl認知症対応型通所介護.TabStop = True
        Me.tgl認知症対応型通所介護.Text = "認知症対応型通所介護"
        Me.tgl認知症対応型通所介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl認知症対応型通所介護.UseVisualStyleBackColor = False
        '
        'tgl地域密着型特定施設入居者生活介護短期利用以外
        '
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.BackColor = System.Drawing.SystemColors.Control
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.Location = New System.Drawing.Point(539, 44)
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.Name = "tgl地域密着型特定施設入居者生活介護短期利用以外"
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.Size = New System.Drawing.Size(192, 23)
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.TabIndex = 0
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.TabStop = True
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.Text = "地域特定施設入居者（短以外) "
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外.UseVisualStyleBackColor = False
        '
        'tgl特定入所者介護地域密着型
        '
        Me.tgl特定入所者介護地域密着型.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl特定入所者介護地域密着型.BackColor = System.Drawing.SystemColors.Control
        Me.tgl特定入所者介護地域密着型.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl特定入所者介護地域密着型.Location = New System.Drawing.Point(512, 142)
        Me.tgl特定入所者介護地域密着型.Name = "tgl特定入所者介護地域密着型"
        Me.tgl特定入所者介護地域密着型.Size = New System.Drawing.Size(218, 23)
        Me.tgl特定入所者介護地域密着型.TabIndex = 0
        Me.tgl特定入所者介護地域密着型.TabStop = True
        Me.tgl特定入所者介護地域密着型.Text = "特定入所者介護（地域密着）"
        Me.tgl特定入所者介護地域密着型.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl特定入所者介護地域密着型.UseVisualStyleBackColor = False
        '
        'tgl介護予防認知症対応型共同生活介護短期利用以外
        '
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.Location = New System.Drawing.Point(14, 142)
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.Name = "tgl介護予防認知症対応型共同生活介護短期利用以外"
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.Size = New System.Drawing.Size(230, 23)
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.TabIndex = 0
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.TabStop = True
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.Text = "予認知症対応型共同生活（短期以外）"
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外.UseVisualStyleBackColor = False
        '
        'tgl介護予防小規模多機能型居宅介護短期利用
        '
        Me.tgl介護予防小規模多機能型居宅介護短期利用.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防小規模多機能型居宅介護短期利用.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防小規模多機能型居宅介護短期利用.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防小規模多機能型居宅介護短期利用.Location = New System.Drawing.Point(484, 109)
        Me.tgl介護予防小規模多機能型居宅介護短期利用.Name = "tgl介護予防小規模多機能型居宅介護短期利用"
        Me.tgl介護予防小規模多機能型居宅介護短期利用.Size = New System.Drawing.Size(246, 23)
        Me.tgl介護予防小規模多機能型居宅介護短期利用.TabIndex = 0
        Me.tgl介護予防小規模多機能型居宅介護短期利用.TabStop = True
        Me.tgl介護予防小規模多機能型居宅介護短期利用.Text = "予小規模多機能型居宅介護(短期）"
        Me.tgl介護予防小規模多機能型居宅介護短期利用.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防小規模多機能型居宅介護短期利用.UseVisualStyleBackColor = False
        '
        'tgl複合型サービス短期利用
        '
        Me.tgl複合型サービス短期利用.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl複合型サービス短期利用.BackColor = System.Drawing.SystemColors.Control
        Me.tgl複合型サービス短期利用.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl複合型サービス短期利用.Location = New System.Drawing.Point(455, 76)
        Me.tgl複合型サービス短期利用.Name = "tgl複合型サービス短期利用"
        Me.tgl複合型サービス短期利用.Size = New System.Drawing.Size(122, 23)
        Me.tgl複合型サービス短期利用.TabIndex = 0
        Me.tgl複合型サービス短期利用.TabStop = True
        Me.tgl複合型サービス短期利用.Text = "複合型（短期利用）"
        Me.tgl複合型サービス短期利用.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl複合型サービス短期利用.UseVisualStyleBackColor = False
        '
        'tgl複合型サービス短期利用以外
        '
        Me.tgl複合型サービス短期利用以外.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl複合型サービス短期利用以外.BackColor = System.Drawing.SystemColors.Control
        Me.tgl複合型サービス短期利用以外.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl複合型サービス短期利用以外.Location = New System.Drawing.Point(327, 76)
        Me.tgl複合型サービス短期利用以外.Name = "tgl複合型サービス短期利用以外"
        Me.tgl複合型サービス短期利用以外.Size = New System.Drawing.Size(127, 23)
        Me.tgl複合型サービス短期利用以外.TabIndex = 0
        Me.tgl複合型サービス短期利用以外.TabStop = True
        Me.tgl複合型サービス短期利用以外.Text = "複合型（短期以外）"
        Me.tgl複合型サービス短期利用以外.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl複合型サービス短期利用以外.UseVisualStyleBackColor = False
        '
        'tgl認知症対応型共同生活介護短期利用
        '
        Me.tgl認知症対応型共同生活介護短期利用.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl認知症対応型共同生活介護短期利用.BackColor = System.Drawing.SystemColors.Control
        Me.tgl認知症対応型共同生活介護短期利用.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl認知症対応型共同生活介護短期利用.Location = New System.Drawing.Point(384, 44)
        Me.tgl認知症対応型共同生活介護短期利用.Name = "tgl認知症対応型共同生活介護短期利用"
        Me.tgl認知症対応型共同生活介護短期利用.Size = New System.Drawing.Size(148, 23)
        Me.tgl認知症対応型共同生活介護短期利用.TabIndex = 0
        Me.tgl認知症対応型共同生活介護短期利用.TabStop = True
        Me.tgl認知症対応型共同生活介護短期利用.Text = "認知症共同生活（短期）"
        Me.tgl認知症対応型共同生活介護短期利用.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl認知症対応型共同生活介護短期利用.UseVisualStyleBackColor = False
        '
        'tgl認知症対応型共同生活介護短期利用以外
        '
        Me.tgl認知症対応型共同生活介護短期利用以外.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl認知症対応型共同生活介護短期利用以外.BackColor = System.Drawing.SystemColors.Control
        Me.tgl認知症対応型共同生活介護短期利用以外.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl認知症対応型共同生活介護短期利用以外.Location = New System.Drawing.Point(202, 44)
        Me.tgl認知症対応型共同生活介護短期利用以外.Name = "tgl認知症対応型共同生活介護短期利用以外"
        Me.tgl認知症対応型共同生活介護短期利用以外.Size = New System.Drawing.Size(176, 23)
        Me.tgl認知症対応型共同生活介護短期利用以外.TabIndex = 0
        Me.tgl認知症対応型共同生活介護短期利用以外.TabStop = True
        Me.tgl認知症対応型共同生活介護短期利用以外.Text = "認知症共同生活（短以外）"
        Me.tgl認知症対応型共同生活介護短期利用以外.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl認知症対応型共同生活介護短期利用以外.UseVisualStyleBackColor = False
        '
        'tgl小規模多機能型居宅介護短期利用
        '
        Me.tgl小規模多機能型居宅介護短期利用.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl小規模多機能型居宅介護短期利用.BackColor = System.Drawing.SystemColors.Control
        Me.tgl小規模多機能型居宅介護短期利用.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl小規模多機能型居宅介護短期利用.Location = New System.Drawing.Point(13, 44)
        Me.tgl小規模多機能型居宅介護短期利用.Name = "tgl小規模多機能型居宅介護短期利用"
        Me.tgl小規模多機能型居宅介護短期利用.Size = New System.Drawing.Size(178, 23)
        Me.tgl小規模多機能型居宅介護短期利用.TabIndex = 0
        Me.tgl小規模多機能型居宅介護短期利用.TabStop = True
        Me.tgl小規模多機能型居宅介護短期利用.Text = "小規模多機能居宅（短期）"
        Me.tgl小規模多機能型居宅介護短期利用.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl小規模多機能型居宅介護短期利用.UseVisualStyleBackColor = False
        '
        'tgl介護予防小規模多機能型居宅介護短期利用以外
        '
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.Location = New System.Drawing.Point(211, 109)
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.Name = "tgl介護予防小規模多機能型居宅介護短期利用以外"
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.Size = New System.Drawing.Size(267, 23)
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.TabIndex = 0
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.TabStop = True
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.Text = "予小規模多機能型居宅介護(短期以外）"
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外.UseVisualStyleBackColor = False
        '
        'tgl介護予防認知症対応型共同生活介護短期利用
        '
        Me.tgl介護予防認知症対応型共同生活介護短期利用.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防認知症対応型共同生活介護短期利用.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防認知症対応型共同生活介護短期利用.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防認知症対応型共同生活介護短期利用.Location = New System.Drawing.Point(257, 142)
        Me.tgl介護予防認知症対応型共同生活介護短期利用.Name = "tgl介護予防認知症対応型共同生活介護短期利用"
        Me.tgl介護予防認知症対応型共同生活介護短期利用.Size = New System.Drawing.Size(241, 23)
        Me.tgl介護予防認知症対応型共同生活介護短期利用.TabIndex = 0
        Me.tgl介護予防認知症対応型共同生活介護短期利用.TabStop = True
        Me.tgl介護予防認知症対応型共同生活介護短期利用.Text = "予認知症対応型共同生活（短期利用）"
        Me.tgl介護予防認知症対応型共同生活介護短期利用.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防認知症対応型共同生活介護短期利用.UseVisualStyleBackColor = False
        '
        'tgl地域密着型通所介護
        '
        Me.tgl地域密着型通所介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl地域密着型通所介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl地域密着型通所介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl地域密着型通所介護.Location = New System.Drawing.Point(583, 76)
        Me.tgl地域密着型通所介護.Name = "tgl地域密着型通所介護"
        Me.tgl地域密着型通所介護.Size = New System.Drawing.Size(148, 23)
        Me.tgl地域密着型通所介護.TabIndex = 0
        Me.tgl地域密着型通所介護.TabStop = True
        Me.tgl地域密着型通所介護.Text = "地域密着型通所介護"
        Me.tgl地域密着型通所介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl地域密着型通所介護.UseVisualStyleBackColor = False
        '
        'tgl介護予防認知症対応型通所介護
        '
        Me.tgl介護予防認知症対応型通所介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防認知症対応型通所介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防認知症対応型通所介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防認知症対応型通所介護.Location = New System.Drawing.Point(14, 109)
        Me.tgl介護予防認知症対応型通所介護.Name = "tgl介護予防認知症対応型通所介護"
        Me.tgl介護予防認知症対応型通所介護.Size = New System.Drawing.Size(191, 23)
        Me.tgl介護予防認知症対応型通所介護.TabIndex = 0
        Me.tgl介護予防認知症対応型通所介護.TabStop = True
        Me.tgl介護予防認知症対応型通所介護.Text = "予認知症対応型通所介護"
        Me.tgl介護予防認知症対応型通所介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防認知症対応型通所介護.UseVisualStyleBackColor = False
        '
        'tgl地域密着型介護老人福祉施設入所者生活介護
        '
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.Location = New System.Drawing.Point(188, 76)
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.Name = "tgl地域密着型介護老人福祉施設入所者生活介護"
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.Size = New System.Drawing.Size(138, 23)
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.TabIndex = 0
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.TabStop = True
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.Text = "地域老健入所者生活"
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl地域密着型介護老人福祉施設入所者生活介護.UseVisualStyleBackColor = False
        '
        'tgl小規模多機能型居宅介護短期利用以外
        '
        Me.tgl小規模多機能型居宅介護短期利用以外.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl小規模多機能型居宅介護短期利用以外.BackColor = System.Drawing.SystemColors.Control
        Me.tgl小規模多機能型居宅介護短期利用以外.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl小規模多機能型居宅介護短期利用以外.Location = New System.Drawing.Point(554, 14)
        Me.tgl小規模多機能型居宅介護短期利用以外.Name = "tgl小規模多機能型居宅介護短期利用以外"
        Me.tgl小規模多機能型居宅介護短期利用以外.Size = New System.Drawing.Size(179, 23)
        Me.tgl小規模多機能型居宅介護短期利用以外.TabIndex = 0
        Me.tgl小規模多機能型居宅介護短期利用以外.TabStop = True
        Me.tgl小規模多機能型居宅介護短期利用以外.Text = "小規模多機能居宅（短以外）"
        Me.tgl小規模多機能型居宅介護短期利用以外.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl小規模多機能型居宅介護短期利用以外.UseVisualStyleBackColor = False
        '
        'tgl地域密着型特定施設入居者生活介護短期利用
        '
        Me.tgl地域密着型特定施設入居者生活介護短期利用.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl地域密着型特定施設入居者生活介護短期利用.BackColor = System.Drawing.SystemColors.Control
        Me.tgl地域密着型特定施設入居者生活介護短期利用.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl地域密着型特定施設入居者生活介護短期利用.Location = New System.Drawing.Point(13, 76)
        Me.tgl地域密着型特定施設入居者生活介護短期利用.Name = "tgl地域密着型特定施設入居者生活介護短期利用"
        Me.tgl地域密着型特定施設入居者生活介護短期利用.Size = New System.Drawing.Size(175, 23)
        Me.tgl地域密着型特定施設入居者生活介護短期利用.TabIndex = 0
        Me.tgl地域密着型特定施設入居者生活介護短期利用.TabStop = True
        Me.tgl地域密着型特定施設入居者生活介護短期利用.Text = "地域特定施設入居者（短期) "
        Me.tgl地域密着型特定施設入居者生活介護短期利用.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl地域密着型特定施設入居者生活介護短期利用.UseVisualStyleBackColor = False
        '
        'tgl夜間対応型訪問介護
        '
        Me.tgl夜間対応型訪問介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl夜間対応型訪問介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl夜間対応型訪問介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl夜間対応型訪問介護.Location = New System.Drawing.Point(265, 14)
        Me.tgl夜間対応型訪問介護.Name = "tgl夜間対応型訪問介護"
        Me.tgl夜間対応型訪問介護.Size = New System.Drawing.Size(137, 23)
        Me.tgl夜間対応型訪問介護.TabIndex = 0
        Me.tgl夜間対応型訪問介護.TabStop = True
        Me.tgl夜間対応型訪問介護.Text = "夜間対応型訪問介護"
        Me.tgl夜間対応型訪問介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl夜間対応型訪問介護.UseVisualStyleBackColor = False
        '
        'tgl定期巡回随時対応訪問介護訪問看護
        '
        Me.tgl定期巡回随時対応訪問介護訪問看護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl定期巡回随時対応訪問介護訪問看護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl定期巡回随時対応訪問介護訪問看護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl定期巡回随時対応訪問介護訪問看護.Location = New System.Drawing.Point(13, 14)
        Me.tgl定期巡回随時対応訪問介護訪問看護.Name = "tgl定期巡回随時対応訪問介護訪問看護"
        Me.tgl定期巡回随時対応訪問介護訪問看護.Size = New System.Drawing.Size(250, 23)
        Me.tgl定期巡回随時対応訪問介護訪問看護.TabIndex = 0
        Me.tgl定期巡回随時対応訪問介護訪問看護.TabStop = True
        Me.tgl定期巡回随時対応訪問介護訪問看護.Text = "定期巡回・随時対応型訪問介護 訪問看護"
        Me.tgl定期巡回随時対応訪問介護訪問看護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl定期巡回随時対応訪問介護訪問看護.UseVisualStyleBackColor = False
        '
        'pnl介護予防
        '
        Me.pnl介護予防.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnl介護予防.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防短期入所生活介護)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防訪問入浴介護)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防福祉用具貸与)
        Me.pnl介護予防.Controls.Add(Me.tgl特定入所者介護予防)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防支援)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防通所リハ)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防通所介護)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防特定施設入居者生活介護)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防短期入所療養医療施設)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防療養管理指導)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防訪問リハ)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防短期入所療養老健)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防訪問看護)
        Me.pnl介護予防.Controls.Add(Me.tgl介護予防訪問介護)
        Me.pnl介護予防.Location = New System.Drawing.Point(16, 30)
        Me.pnl介護予防.Name = "pnl介護予防"
        Me.pnl介護予防.Size = New System.Drawing.Size(747, 181)
        Me.pnl介護予防.TabIndex = 294
        '
        'tgl介護予防短期入所生活介護
        '
        Me.tgl介護予防短期入所生活介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防短期入所生活介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防短期入所生活介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防短期入所生活介護.Location = New System.Drawing.Point(526, 57)
        Me.tgl介護予防短期入所生活介護.Name = "tgl介護予防短期入所生活介護"
        Me.tgl介護予防短期入所生活介護.Size = New System.Drawing.Size(208, 23)
        Me.tgl介護予防短期入所生活介護.TabIndex = 0
        Me.tgl介護予防短期入所生活介護.TabStop = True
        Me.tgl介護予防短期入所生活介護.Text = "介護予防短期入所生活介護"
        Me.tgl介護予防短期入所生活介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防短期入所生活介護.UseVisualStyleBackColor = False
        '
        'tgl介護予防訪問入浴介護
        '
        Me.tgl介護予防訪問入浴介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防訪問入浴介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防訪問入浴介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防訪問入浴介護.Location = New System.Drawing.Point(159, 23)
        Me.tgl介護予防訪問入浴介護.Name = "tgl介護予防訪問入浴介護"
        Me.tgl介護予防訪問入浴介護.Size = New System.Drawing.Size(164, 23)
        Me.tgl介護予防訪問入浴介護.TabIndex = 0
        Me.tgl介護予防訪問入浴介護.TabStop = True
        Me.tgl介護予防訪問入浴介護.Text = "介護予防訪問入浴介護"
        Me.tgl介護予防訪問入浴介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防訪問入浴介護.UseVisualStyleBackColor = False
        '
        'tgl介護予防福祉用具貸与
        '
        Me.tgl介護予防福祉用具貸与.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防福祉用具貸与.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防福祉用具貸与.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防福祉用具貸与.Location = New System.Drawing.Point(360, 58)
        Me.tgl介護予防福祉用具貸与.Name = "tgl介護予防福祉用具貸与"
        Me.tgl介護予防福祉用具貸与.Size = New System.Drawing.Size(162, 23)
        Me.tgl介護予防福祉用具貸与.TabIndex = 0
        Me.tgl介護予防福祉用具貸与.TabStop = True
        Me.tgl介護予防福祉用具貸与.Text = "介護予防福祉用具貸与"
        Me.tgl介護予防福祉用具貸与.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防福祉用具貸与.UseVisualStyleBackColor = False
        '
        'tgl特定入所者介護予防
        '
        Me.tgl特定入所者介護予防.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl特定入所者介護予防.BackColor = System.Drawing.SystemColors.Control
        Me.tgl特定入所者介護予防.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl特定入所者介護予防.Location = New System.Drawing.Point(539, 130)
        Me.tgl特定入所者介護予防.Name = "tgl特定入所者介護予防"
        Me.tgl特定入所者介護予防.Size = New System.Drawing.Size(194, 23)
        Me.tgl特定入所者介護予防.TabIndex = 0
        Me.tgl特定入所者介護予防.TabStop = True
        Me.tgl特定入所者介護予防.Text = "特定入所者介護予防"
        Me.tgl特定入所者介護予防.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl特定入所者介護予防.UseVisualStyleBackColor = False
        '
        'tgl介護予防支援
        '
        Me.tgl介護予防支援.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防支援.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防支援.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防支援.Location = New System.Drawing.Point(568, 93)
        Me.tgl介護予防支援.Name = "tgl介護予防支援"
        Me.tgl介護予防支援.Size = New System.Drawing.Size(165, 23)
        Me.tgl介護予防支援.TabIndex = 0
        Me.tgl介護予防支援.TabStop = True
        Me.tgl介護予防支援.Text = "介護予防支援"
        Me.tgl介護予防支援.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防支援.UseVisualStyleBackColor = False
        '
        'tgl介護予防通所リハ
        '
        Me.tgl介護予防通所リハ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防通所リハ.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防通所リハ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防通所リハ.Location = New System.Drawing.Point(159, 58)
        Me.tgl介護予防通所リハ.Name = "tgl介護予防通所リハ"
        Me.tgl介護予防通所リハ.Size = New System.Drawing.Size(192, 23)
        Me.tgl介護予防通所リハ.TabIndex = 0
        Me.tgl介護予防通所リハ.TabStop = True
        Me.tgl介護予防通所リハ.Text = "介護予防通所リハビリテーション"
        Me.tgl介護予防通所リハ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防通所リハ.UseVisualStyleBackColor = False
        '
        'tgl介護予防通所介護
        '
        Me.tgl介護予防通所介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防通所介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防通所介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防通所介護.Location = New System.Drawing.Point(13, 58)
        Me.tgl介護予防通所介護.Name = "tgl介護予防通所介護"
        Me.tgl介護予防通所介護.Size = New System.Drawing.Size(140, 23)
        Me.tgl介護予防通所介護.TabIndex = 0
        Me.tgl介護予防通所介護.TabStop = True
        Me.tgl介護予防通所介護.Text = "介護予防通所介護"
        Me.tgl介護予防通所介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防通所介護.UseVisualStyleBackColor = False
        '
        'tgl介護予防特定施設入居者生活介護
        '
        Me.tgl介護予防特定施設入居者生活介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防特定施設入居者生活介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防特定施設入居者生活介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防特定施設入居者生活介護.Location = New System.Drawing.Point(246, 130)
        Me.tgl介護予防特定施設入居者生活介護.Name = "tgl介護予防特定施設入居者生活介護"
        Me.tgl介護予防特定施設入居者生活介護.Size = New System.Drawing.Size(271, 23)
        Me.tgl介護予防特定施設入居者生活介護.TabIndex = 0
        Me.tgl介護予防特定施設入居者生活介護.TabStop = True
        Me.tgl介護予防特定施設入居者生活介護.Text = "介護予防特定施設入居者生活介護"
        Me.tgl介護予防特定施設入居者生活介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防特定施設入居者生活介護.UseVisualStyleBackColor = False
        '
        'tgl介護予防短期入所療養医療施設
        '
        Me.tgl介護予防短期入所療養医療施設.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防短期入所療養医療施設.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防短期入所療養医療施設.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防短期入所療養医療施設.Location = New System.Drawing.Point(278, 93)
        Me.tgl介護予防短期入所療養医療施設.Name = "tgl介護予防短期入所療養医療施設"
        Me.tgl介護予防短期入所療養医療施設.Size = New System.Drawing.Size(278, 23)
        Me.tgl介護予防短期入所療養医療施設.TabIndex = 0
        Me.tgl介護予防短期入所療養医療施設.TabStop = True
        Me.tgl介護予防短期入所療養医療施設.Text = "介護予防短期入所療養介護（医療施設等）"
        Me.tgl介護予防短期入所療養医療施設.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防短期入所療養医療施設.UseVisualStyleBackColor = False
        '
        'tgl介護予防療養管理指導
        '
        Me.tgl介護予防療養管理指導.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防療養管理指導.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防療養管理指導.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防療養管理指導.Location = New System.Drawing.Point(13, 130)
        Me.tgl介護予防療養管理指導.Name = "tgl介護予防療養管理指導"
        Me.tgl介護予防療養管理指導.Size = New System.Drawing.Size(215, 23)
        Me.tgl介護予防療養管理指導.TabIndex = 0
        Me.tgl介護予防療養管理指導.TabStop = True
        Me.tgl介護予防療養管理指導.Text = "介護予防居宅療養管理指導"
        Me.tgl介護予防療養管理指導.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防療養管理指導.UseVisualStyleBackColor = False
        '
        'tgl介護予防訪問リハ
        '
        Me.tgl介護予防訪問リハ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防訪問リハ.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防訪問リハ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防訪問リハ.Location = New System.Drawing.Point(519, 23)
        Me.tgl介護予防訪問リハ.Name = "tgl介護予防訪問リハ"
        Me.tgl介護予防訪問リハ.Size = New System.Drawing.Size(215, 23)
        Me.tgl介護予防訪問リハ.TabIndex = 0
        Me.tgl介護予防訪問リハ.TabStop = True
        Me.tgl介護予防訪問リハ.Text = "介護予防訪問リハビリテーション"
        Me.tgl介護予防訪問リハ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防訪問リハ.UseVisualStyleBackColor = False
        '
        'tgl介護予防短期入所療養老健
        '
        Me.tgl介護予防短期入所療養老健.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防短期入所療養老健.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防短期入所療養老健.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防短期入所療養老健.Location = New System.Drawing.Point(13, 93)
        Me.tgl介護予防短期入所療養老健.Name = "tgl介護予防短期入所療養老健"
        Me.tgl介護予防短期入所療養老健.Size = New System.Drawing.Size(250, 23)
        Me.tgl介護予防短期入所療養老健.TabIndex = 0
        Me.tgl介護予防短期入所療養老健.TabStop = True
        Me.tgl介護予防短期入所療養老健.Text = "介護予防短期入所療養介護（老健）"
        Me.tgl介護予防短期入所療養老健.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防短期入所療養老健.UseVisualStyleBackColor = False
        '
        'tgl介護予防訪問看護
        '
        Me.tgl介護予防訪問看護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防訪問看護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防訪問看護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防訪問看護.Location = New System.Drawing.Point(339, 23)
        Me.tgl介護予防訪問看護.Name = "tgl介護予防訪問看護"
        Me.tgl介護予防訪問看護.Size = New System.Drawing.Size(167, 23)
        Me.tgl介護予防訪問看護.TabIndex = 0
        Me.tgl介護予防訪問看護.TabStop = True
        Me.tgl介護予防訪問看護.Text = "介護予防訪問看護"
        Me.tgl介護予防訪問看護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防訪問看護.UseVisualStyleBackColor = False
        '
        'tgl介護予防訪問介護
        '
        Me.tgl介護予防訪問介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護予防訪問介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護予防訪問介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護予防訪問介護.Location = New System.Drawing.Point(13, 23)
        Me.tgl介護予防訪問介護.Name = "tgl介護予防訪問介護"
        Me.tgl介護予防訪問介護.Size = New System.Drawing.Size(140, 23)
        Me.tgl介護予防訪問介護.TabIndex = 0
        Me.tgl介護予防訪問介護.TabStop = True
        Me.tgl介護予防訪問介護.Text = "介護予防訪問介護"
        Me.tgl介護予防訪問介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護予防訪問介護.UseVisualStyleBackColor = False
        '
        'pnl介護給付
        '
        Me.pnl介護給付.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnl介護給付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl介護給付.Controls.Add(Me.tgl居宅介護支援)
        Me.pnl介護給付.Controls.Add(Me.tgl福祉用具貸与)
        Me.pnl介護給付.Controls.Add(Me.tgl短期入所生活)
        Me.pnl介護給付.Controls.Add(Me.tgl訪問看護)
        Me.pnl介護給付.Controls.Add(Me.tgl特定施設入居者生活介護短期利用)
        Me.pnl介護給付.Controls.Add(Me.tgl特定施設入居者生活介護短期利用以外)
        Me.pnl介護給付.Controls.Add(Me.tgl通所リハ)
        Me.pnl介護給付.Controls.Add(Me.tgl特定入所者介護)
        Me.pnl介護給付.Controls.Add(Me.tgl介護老人療養施設)
        Me.pnl介護給付.Controls.Add(Me.tgl介護老人保健施設)
        Me.pnl介護給付.Controls.Add(Me.tgl介護老人福祉施設)
        Me.pnl介護給付.Controls.Add(Me.tgl短期入所療養医療)
        Me.pnl介護給付.Controls.Add(Me.tgl短期入所療養老健)
        Me.pnl介護給付.Controls.Add(Me.tgl通所介護)
        Me.pnl介護給付.Controls.Add(Me.tgl居宅療養管理指導)
        Me.pnl介護給付.Controls.Add(Me.tgl訪問リハ)
        Me.pnl介護給付.Controls.Add(Me.tgl訪問入浴介護)
        Me.pnl介護給付.Controls.Add(Me.tgl訪問介護)
        Me.pnl介護給付.Location = New System.Drawing.Point(16, 28)
        Me.pnl介護給付.Name = "pnl介護給付"
        Me.pnl介護給付.Size = New System.Drawing.Size(747, 181)
        Me.pnl介護給付.TabIndex = 295
        '
        'tgl居宅介護支援
        '
        Me.tgl居宅介護支援.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl居宅介護支援.BackColor = System.Drawing.SystemColors.Control
        Me.tgl居宅介護支援.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl居宅介護支援.Location = New System.Drawing.Point(606, 96)
        Me.tgl居宅介護支援.Name = "tgl居宅介護支援"
        Me.tgl居宅介護支援.Size = New System.Drawing.Size(115, 23)
        Me.tgl居宅介護支援.TabIndex = 12
        Me.tgl居宅介護支援.TabStop = True
        Me.tgl居宅介護支援.Text = "居宅介護支援"
        Me.tgl居宅介護支援.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl居宅介護支援.UseVisualStyleBackColor = False
        '
        'tgl福祉用具貸与
        '
        Me.tgl福祉用具貸与.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl福祉用具貸与.BackColor = System.Drawing.SystemColors.Control
        Me.tgl福祉用具貸与.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl福祉用具貸与.Location = New System.Drawing.Point(502, 96)
        Me.tgl福祉用具貸与.Name = "tgl福祉用具貸与"
        Me.tgl福祉用具貸与.Size = New System.Drawing.Size(100, 23)
        Me.tgl福祉用具貸与.TabIndex = 13
        Me.tgl福祉用具貸与.TabStop = True
        Me.tgl福祉用具貸与.Text = "福祉用具貸与"
        Me.tgl福祉用具貸与.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl福祉用具貸与.UseVisualStyleBackColor = False
        '
        'tgl短期入所生活
        '
        Me.tgl短期入所生活.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl短期入所生活.BackColor = System.Drawing.SystemColors.Control
        Me.tgl短期入所生活.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl短期入所生活.Location = New System.Drawing.Point(277, 60)
        Me.tgl短期入所生活.Name = "tgl短期入所生活"
        Me.tgl短期入所生活.Size = New System.Drawing.Size(133, 23)
        Me.tgl短期入所生活.TabIndex = 10
        Me.tgl短期入所生活.TabStop = True
        Me.tgl短期入所生活.Text = "短期入所生活介護"
        Me.tgl短期入所生活.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl短期入所生活.UseVisualStyleBackColor = False
        '
        'tgl訪問看護
        '
        Me.tgl訪問看護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl訪問看護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl訪問看護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl訪問看護.Location = New System.Drawing.Point(266, 23)
        Me.tgl訪問看護.Name = "tgl訪問看護"
        Me.tgl訪問看護.Size = New System.Drawing.Size(110, 23)
        Me.tgl訪問看護.TabIndex = 11
        Me.tgl訪問看護.TabStop = True
        Me.tgl訪問看護.Text = "訪問看護"
        Me.tgl訪問看護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl訪問看護.UseVisualStyleBackColor = False
        '
        'tgl特定施設入居者生活介護短期利用
        '
        Me.tgl特定施設入居者生活介護短期利用.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl特定施設入居者生活介護短期利用.BackColor = System.Drawing.SystemColors.Control
        Me.tgl特定施設入居者生活介護短期利用.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl特定施設入居者生活介護短期利用.Location = New System.Drawing.Point(267, 97)
        Me.tgl特定施設入居者生活介護短期利用.Name = "tgl特定施設入居者生活介護短期利用"
        Me.tgl特定施設入居者生活介護短期利用.Size = New System.Drawing.Size(231, 23)
        Me.tgl特定施設入居者生活介護短期利用.TabIndex = 16
        Me.tgl特定施設入居者生活介護短期利用.TabStop = True
        Me.tgl特定施設入居者生活介護短期利用.Text = "特定施設入居者生活介護(短期利用)"
        Me.tgl特定施設入居者生活介護短期利用.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl特定施設入居者生活介護短期利用.UseVisualStyleBackColor = False
        '
        'tgl特定施設入居者生活介護短期利用以外
        '
        Me.tgl特定施設入居者生活介護短期利用以外.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl特定施設入居者生活介護短期利用以外.BackColor = System.Drawing.SystemColors.Control
        Me.tgl特定施設入居者生活介護短期利用以外.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl特定施設入居者生活介護短期利用以外.Location = New System.Drawing.Point(16, 96)
        Me.tgl特定施設入居者生活介護短期利用以外.Name = "tgl特定施設入居者生活介護短期利用以外"
        Me.tgl特定施設入居者生活介護短期利用以外.Size = New System.Drawing.Size(247, 23)
        Me.tgl特定施設入居者生活介護短期利用以外.TabIndex = 16
        Me.tgl特定施設入居者生活介護短期利用以外.TabStop = True
        Me.tgl特定施設入居者生活介護短期利用以外.Text = "特定施設入居者生活介護(短期利用以外)"
        Me.tgl特定施設入居者生活介護短期利用以外.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl特定施設入居者生活介護短期利用以外.UseVisualStyleBackColor = False
        '
        'tgl通所リハ
        '
        Me.tgl通所リハ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl通所リハ.BackColor = System.Drawing.SystemColors.Control
        Me.tgl通所リハ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl通所リハ.Location = New System.Drawing.Point(133, 60)
        Me.tgl通所リハ.Name = "tgl通所リハ"
        Me.tgl通所リハ.Size = New System.Drawing.Size(139, 23)
        Me.tgl通所リハ.TabIndex = 17
        Me.tgl通所リハ.TabStop = True
        Me.tgl通所リハ.Text = "通所リハビリテーション"
        Me.tgl通所リハ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl通所リハ.UseVisualStyleBackColor = False
        '
        'tgl特定入所者介護
        '
        Me.tgl特定入所者介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl特定入所者介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl特定入所者介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl特定入所者介護.Location = New System.Drawing.Point(558, 134)
        Me.tgl特定入所者介護.Name = "tgl特定入所者介護"
        Me.tgl特定入所者介護.Size = New System.Drawing.Size(170, 23)
        Me.tgl特定入所者介護.TabIndex = 14
        Me.tgl特定入所者介護.TabStop = True
        Me.tgl特定入所者介護.Text = "特定入所者介護"
        Me.tgl特定入所者介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl特定入所者介護.UseVisualStyleBackColor = False
        '
        'tgl介護老人療養施設
        '
        Me.tgl介護老人療養施設.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護老人療養施設.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護老人療養施設.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護老人療養施設.Location = New System.Drawing.Point(380, 134)
        Me.tgl介護老人療養施設.Name = "tgl介護老人療養施設"
        Me.tgl介護老人療養施設.Size = New System.Drawing.Size(170, 23)
        Me.tgl介護老人療養施設.TabIndex = 15
        Me.tgl介護老人療養施設.TabStop = True
        Me.tgl介護老人療養施設.Text = "介護老人療養施設"
        Me.tgl介護老人療養施設.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護老人療養施設.UseVisualStyleBackColor = False
        '
        'tgl介護老人保健施設
        '
        Me.tgl介護老人保健施設.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護老人保健施設.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護老人保健施設.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護老人保健施設.Location = New System.Drawing.Point(198, 134)
        Me.tgl介護老人保健施設.Name = "tgl介護老人保健施設"
        Me.tgl介護老人保健施設.Size = New System.Drawing.Size(170, 23)
        Me.tgl介護老人保健施設.TabIndex = 9
        Me.tgl介護老人保健施設.TabStop = True
        Me.tgl介護老人保健施設.Text = "介護老人保健施設"
        Me.tgl介護老人保健施設.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護老人保健施設.UseVisualStyleBackColor = False
        '
        'tgl介護老人福祉施設
        '
        Me.tgl介護老人福祉施設.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl介護老人福祉施設.BackColor = System.Drawing.SystemColors.Control
        Me.tgl介護老人福祉施設.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl介護老人福祉施設.Location = New System.Drawing.Point(19, 134)
        Me.tgl介護老人福祉施設.Name = "tgl介護老人福祉施設"
        Me.tgl介護老人福祉施設.Size = New System.Drawing.Size(170, 23)
        Me.tgl介護老人福祉施設.TabIndex = 3
        Me.tgl介護老人福祉施設.TabStop = True
        Me.tgl介護老人福祉施設.Text = "介護老人福祉施設"
        Me.tgl介護老人福祉施設.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl介護老人福祉施設.UseVisualStyleBackColor = False
        '
        'tgl短期入所療養医療
        '
        Me.tgl短期入所療養医療.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl短期入所療養医療.BackColor = System.Drawing.SystemColors.Control
        Me.tgl短期入所療養医療.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl短期入所療養医療.Location = New System.Drawing.Point(548, 62)
        Me.tgl短期入所療養医療.Name = "tgl短期入所療養医療"
        Me.tgl短期入所療養医療.Size = New System.Drawing.Size(183, 23)
        Me.tgl短期入所療養医療.TabIndex = 4
        Me.tgl短期入所療養医療.TabStop = True
        Me.tgl短期入所療養医療.Text = "短期入所療養(医療施設等)"
        Me.tgl短期入所療養医療.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl短期入所療養医療.UseVisualStyleBackColor = False
        '
        'tgl短期入所療養老健
        '
        Me.tgl短期入所療養老健.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl短期入所療養老健.BackColor = System.Drawing.SystemColors.Control
        Me.tgl短期入所療養老健.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl短期入所療養老健.Location = New System.Drawing.Point(411, 60)
        Me.tgl短期入所療養老健.Name = "tgl短期入所療養老健"
        Me.tgl短期入所療養老健.Size = New System.Drawing.Size(134, 23)
        Me.tgl短期入所療養老健.TabIndex = 1
        Me.tgl短期入所療養老健.TabStop = True
        Me.tgl短期入所療養老健.Text = "短期入所療養(老健)"
        Me.tgl短期入所療養老健.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl短期入所療養老健.UseVisualStyleBackColor = False
        '
        'tgl通所介護
        '
        Me.tgl通所介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl通所介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl通所介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl通所介護.Location = New System.Drawing.Point(17, 60)
        Me.tgl通所介護.Name = "tgl通所介護"
        Me.tgl通所介護.Size = New System.Drawing.Size(111, 23)
        Me.tgl通所介護.TabIndex = 2
        Me.tgl通所介護.TabStop = True
        Me.tgl通所介護.Text = "通所介護"
        Me.tgl通所介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl通所介護.UseVisualStyleBackColor = False
        '
        'tgl居宅療養管理指導
        '
        Me.tgl居宅療養管理指導.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl居宅療養管理指導.BackColor = System.Drawing.SystemColors.Control
        Me.tgl居宅療養管理指導.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl居宅療養管理指導.Location = New System.Drawing.Point(586, 23)
        Me.tgl居宅療養管理指導.Name = "tgl居宅療養管理指導"
        Me.tgl居宅療養管理指導.Size = New System.Drawing.Size(140, 23)
        Me.tgl居宅療養管理指導.TabIndex = 7
        Me.tgl居宅療養管理指導.TabStop = True
        Me.tgl居宅療養管理指導.Text = "居宅療養管理指導"
        Me.tgl居宅療養管理指導.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl居宅療養管理指導.UseVisualStyleBackColor = False
        '
        'tgl訪問リハ
        '
        Me.tgl訪問リハ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl訪問リハ.BackColor = System.Drawing.SystemColors.Control
        Me.tgl訪問リハ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl訪問リハ.Location = New System.Drawing.Point(388, 23)
        Me.tgl訪問リハ.Name = "tgl訪問リハ"
        Me.tgl訪問リハ.Size = New System.Drawing.Size(174, 23)
        Me.tgl訪問リハ.TabIndex = 8
        Me.tgl訪問リハ.TabStop = True
        Me.tgl訪問リハ.Text = "訪問リハビリテーション"
        Me.tgl訪問リハ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl訪問リハ.UseVisualStyleBackColor = False
        '
        'tgl訪問入浴介護
        '
        Me.tgl訪問入浴介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl訪問入浴介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl訪問入浴介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl訪問入浴介護.Location = New System.Drawing.Point(139, 23)
        Me.tgl訪問入浴介護.Name = "tgl訪問入浴介護"
        Me.tgl訪問入浴介護.Size = New System.Drawing.Size(110, 23)
        Me.tgl訪問入浴介護.TabIndex = 5
        Me.tgl訪問入浴介護.TabStop = True
        Me.tgl訪問入浴介護.Text = "訪問入浴"
        Me.tgl訪問入浴介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl訪問入浴介護.UseVisualStyleBackColor = False
        '
        'tgl訪問介護
        '
        Me.tgl訪問介護.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl訪問介護.BackColor = System.Drawing.SystemColors.Control
        Me.tgl訪問介護.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl訪問介護.Location = New System.Drawing.Point(15, 23)
        Me.tgl訪問介護.Name = "tgl訪問介護"
        Me.tgl訪問介護.Size = New System.Drawing.Size(110, 23)
        Me.tgl訪問介護.TabIndex = 6
        Me.tgl訪問介護.TabStop = True
        Me.tgl訪問介護.Text = "訪問介護"
        Me.tgl訪問介護.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl訪問介護.UseVisualStyleBackColor = False
        '
        'pnl日常生活支援総合事業
        '
        Me.pnl日常生活支援総合事業.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnl日常生活支援総合事業.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl通所型独自定率)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl訪問型独自定率)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tglその他見守り定率)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tglその他配食定率)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl通所型独自)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tglその他その他定額)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tglその他その他定率)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tglその他見守り定額)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tglその他配食定額)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl通所型独自定額)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl介護予防ケアマネ)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl通所型)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl訪問型独自定額)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl訪問型独自)
        Me.pnl日常生活支援総合事業.Controls.Add(Me.tgl訪問型)
        Me.pnl日常生活支援総合事業.Location = New System.Drawing.Point(16, 28)
        Me.pnl日常生活支援総合事業.Name = "pnl日常生活支援総合事業"
        Me.pnl日常生活支援総合事業.Size = New System.Drawing.Size(747, 181)
        Me.pnl日常生活支援総合事業.TabIndex = 345
        '
        'tgl通所型独自定率
        '
        Me.tgl通所型独自定率.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl通所型独自定率.BackColor = System.Drawing.SystemColors.Control
        Me.tgl通所型独自定率.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl通所型独自定率.Location = New System.Drawing.Point(347, 41)
        Me.tgl通所型独自定率.Name = "tgl通所型独自定率"
        Me.tgl通所型独自定率.Size = New System.Drawing.Size(180, 23)
        Me.tgl通所型独自定率.TabIndex = 10
        Me.tgl通所型独自定率.TabStop = True
        Me.tgl通所型独自定率.Text = "通所型サービス(独自／定率)"
        Me.tgl通所型独自定率.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl通所型独自定率.UseVisualStyleBackColor = False
        '
        'tgl訪問型独自定率
        '
        Me.tgl訪問型独自定率.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl訪問型独自定率.BackColor = System.Drawing.SystemColors.Control
        Me.tgl訪問型独自定率.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tgl訪問型独自定率.Location = New System.Drawing.Point(345, 13)
        Me.tgl訪問型独自定率.Name = "tgl訪問型独自定率"
        Me.tgl訪問型独自定率.Size = New System.Drawing.Size(181, 23)
        Me.tgl訪問型独自定率.TabIndex = 11
        Me.tgl訪問型独自定率.TabStop = True
        Me.tgl訪問型独自定率.Text = "訪問型サービス(独自／定率)"
        Me.tgl訪問型独自定率.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tgl訪問型独自定率.UseVisualStyleBackColor = False
        '
        'tglその他見守り定率
        '
        Me.tglその他見守り定率.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglその他見守り定率.BackColor = System.Drawing.SystemColors.Control
        Me.tglその他見守り定率.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglその他見守り定率.Location = New System.Drawing.Point(27, 105)
        Me.tglその他見守り定率.Name = "tglその他見守り定率"
        Me.tglその他見守り定率.Size = New System.Drawing.Size(340, 23)
        Me.tglその他見守り定率.TabIndex = 16
        Me.tglその他見守り定率.TabStop = True
        Me.tglその他見守り定率.Text = "その他の生活支援サービス(見守り／定率)"
        Me.tglその他見守り定率.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglその他見守り定率.UseVisualStyleBackColor = False
        '
        'tglその他配食定率
        '
        Me.tglその他配食定率.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglその他配食定率.BackColor = System.Drawing.SystemColors.Control
        Me.tglその他配食定率.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglその他配食定率.Location = New System.Drawing.Point(29, 73)
        Me.tglその他配食定率.Name = "tglその他配食定率"
        Me.tglその他配食定率.Size = New System.Drawing.Size(340, 23)
        Me.tglその他配食定率.TabIndex = 16
        Me.tglその他配食定率.TabStop = True

    End Sub

End Class
