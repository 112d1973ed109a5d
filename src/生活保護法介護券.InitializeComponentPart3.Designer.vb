Partial Public Class 生活保護法介護券
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.特定施設入所者生活介護結核.Controls.Add(Me.特定施設入所者生活介護結核無)
        Me.特定施設入所者生活介護結核.Controls.Add(Me.特定施設入所者生活介護結核有)
        Me.特定施設入所者生活介護結核.Location = New System.Drawing.Point(424, 480)
        Me.特定施設入所者生活介護結核.Name = "特定施設入所者生活介護結核"
        Me.特定施設入所者生活介護結核.Size = New System.Drawing.Size(107, 22)
        Me.特定施設入所者生活介護結核.TabIndex = 7
        '
        '特定施設入所者生活介護結核無
        '
        Me.特定施設入所者生活介護結核無.AutoSize = True
        Me.特定施設入所者生活介護結核無.Location = New System.Drawing.Point(64, 2)
        Me.特定施設入所者生活介護結核無.Name = "特定施設入所者生活介護結核無"
        Me.特定施設入所者生活介護結核無.Size = New System.Drawing.Size(35, 16)
        Me.特定施設入所者生活介護結核無.TabIndex = 0
        Me.特定施設入所者生活介護結核無.TabStop = True
        Me.特定施設入所者生活介護結核無.Tag = "2"
        Me.特定施設入所者生活介護結核無.Text = "無"
        Me.特定施設入所者生活介護結核無.UseVisualStyleBackColor = True
        '
        '特定施設入所者生活介護結核有
        '
        Me.特定施設入所者生活介護結核有.AutoSize = True
        Me.特定施設入所者生活介護結核有.Location = New System.Drawing.Point(13, 2)
        Me.特定施設入所者生活介護結核有.Name = "特定施設入所者生活介護結核有"
        Me.特定施設入所者生活介護結核有.Size = New System.Drawing.Size(35, 16)
        Me.特定施設入所者生活介護結核有.TabIndex = 0
        Me.特定施設入所者生活介護結核有.TabStop = True
        Me.特定施設入所者生活介護結核有.Tag = "1"
        Me.特定施設入所者生活介護結核有.Text = "有"
        Me.特定施設入所者生活介護結核有.UseVisualStyleBackColor = True
        '
        '介護老人保険施設結核
        '
        Me.介護老人保険施設結核.Controls.Add(Me.介護老人保険施設結核無)
        Me.介護老人保険施設結核.Controls.Add(Me.介護老人保険施設結核有)
        Me.介護老人保険施設結核.Location = New System.Drawing.Point(424, 532)
        Me.介護老人保険施設結核.Name = "介護老人保険施設結核"
        Me.介護老人保険施設結核.Size = New System.Drawing.Size(107, 22)
        Me.介護老人保険施設結核.TabIndex = 7
        '
        '介護老人保険施設結核無
        '
        Me.介護老人保険施設結核無.AutoSize = True
        Me.介護老人保険施設結核無.Location = New System.Drawing.Point(64, 2)
        Me.介護老人保険施設結核無.Name = "介護老人保険施設結核無"
        Me.介護老人保険施設結核無.Size = New System.Drawing.Size(35, 16)
        Me.介護老人保険施設結核無.TabIndex = 0
        Me.介護老人保険施設結核無.TabStop = True
        Me.介護老人保険施設結核無.Tag = "2"
        Me.介護老人保険施設結核無.Text = "無"
        Me.介護老人保険施設結核無.UseVisualStyleBackColor = True
        '
        '介護老人保険施設結核有
        '
        Me.介護老人保険施設結核有.AutoSize = True
        Me.介護老人保険施設結核有.Location = New System.Drawing.Point(13, 2)
        Me.介護老人保険施設結核有.Name = "介護老人保険施設結核有"
        Me.介護老人保険施設結核有.Size = New System.Drawing.Size(35, 16)
        Me.介護老人保険施設結核有.TabIndex = 0
        Me.介護老人保険施設結核有.TabStop = True
        Me.介護老人保険施設結核有.Tag = "1"
        Me.介護老人保険施設結核有.Text = "有"
        Me.介護老人保険施設結核有.UseVisualStyleBackColor = True
        '
        '短期入所生活介護結核
        '
        Me.短期入所生活介護結核.Controls.Add(Me.短期入所生活介護結核無)
        Me.短期入所生活介護結核.Controls.Add(Me.短期入所生活介護結核有)
        Me.短期入所生活介護結核.Location = New System.Drawing.Point(424, 403)
        Me.短期入所生活介護結核.Name = "短期入所生活介護結核"
        Me.短期入所生活介護結核.Size = New System.Drawing.Size(107, 22)
        Me.短期入所生活介護結核.TabIndex = 7
        '
        '短期入所生活介護結核無
        '
        Me.短期入所生活介護結核無.AutoSize = True
        Me.短期入所生活介護結核無.Location = New System.Drawing.Point(64, 2)
        Me.短期入所生活介護結核無.Name = "短期入所生活介護結核無"
        Me.短期入所生活介護結核無.Size = New System.Drawing.Size(35, 16)
        Me.短期入所生活介護結核無.TabIndex = 0
        Me.短期入所生活介護結核無.TabStop = True
        Me.短期入所生活介護結核無.Tag = "2"
        Me.短期入所生活介護結核無.Text = "無"
        Me.短期入所生活介護結核無.UseVisualStyleBackColor = True
        '
        '短期入所生活介護結核有
        '
        Me.短期入所生活介護結核有.AutoSize = True
        Me.短期入所生活介護結核有.Location = New System.Drawing.Point(13, 2)
        Me.短期入所生活介護結核有.Name = "短期入所生活介護結核有"
        Me.短期入所生活介護結核有.Size = New System.Drawing.Size(35, 16)
        Me.短期入所生活介護結核有.TabIndex = 0
        Me.短期入所生活介護結核有.TabStop = True
        Me.短期入所生活介護結核有.Tag = "1"
        Me.短期入所生活介護結核有.Text = "有"
        Me.短期入所生活介護結核有.UseVisualStyleBackColor = True
        '
        '福祉用具貸与結核
        '
        Me.福祉用具貸与結核.Controls.Add(Me.福祉用具貸与結核無)
        Me.福祉用具貸与結核.Controls.Add(Me.福祉用具貸与結核有)
        Me.福祉用具貸与結核.Location = New System.Drawing.Point(424, 247)
        Me.福祉用具貸与結核.Name = "福祉用具貸与結核"
        Me.福祉用具貸与結核.Size = New System.Drawing.Size(107, 22)
        Me.福祉用具貸与結核.TabIndex = 7
        '
        '福祉用具貸与結核無
        '
        Me.福祉用具貸与結核無.AutoSize = True
        Me.福祉用具貸与結核無.Location = New System.Drawing.Point(64, 2)
        Me.福祉用具貸与結核無.Name = "福祉用具貸与結核無"
        Me.福祉用具貸与結核無.Size = New System.Drawing.Size(35, 16)
        Me.福祉用具貸与結核無.TabIndex = 0
        Me.福祉用具貸与結核無.TabStop = True
        Me.福祉用具貸与結核無.Tag = "2"
        Me.福祉用具貸与結核無.Text = "無"
        Me.福祉用具貸与結核無.UseVisualStyleBackColor = True
        '
        '福祉用具貸与結核有
        '
        Me.福祉用具貸与結核有.AutoSize = True
        Me.福祉用具貸与結核有.Location = New System.Drawing.Point(13, 2)
        Me.福祉用具貸与結核有.Name = "福祉用具貸与結核有"
        Me.福祉用具貸与結核有.Size = New System.Drawing.Size(35, 16)
        Me.福祉用具貸与結核有.TabIndex = 0
        Me.福祉用具貸与結核有.TabStop = True
        Me.福祉用具貸与結核有.Tag = "1"
        Me.福祉用具貸与結核有.Text = "有"
        Me.福祉用具貸与結核有.UseVisualStyleBackColor = True
        '
        '通所介護結核
        '
        Me.通所介護結核.Controls.Add(Me.通所介護結核無)
        Me.通所介護結核.Controls.Add(Me.通所介護結核有)
        Me.通所介護結核.Location = New System.Drawing.Point(424, 324)
        Me.通所介護結核.Name = "通所介護結核"
        Me.通所介護結核.Size = New System.Drawing.Size(107, 22)
        Me.通所介護結核.TabIndex = 7
        '
        '通所介護結核無
        '
        Me.通所介護結核無.AutoSize = True
        Me.通所介護結核無.Location = New System.Drawing.Point(64, 2)
        Me.通所介護結核無.Name = "通所介護結核無"
        Me.通所介護結核無.Size = New System.Drawing.Size(35, 16)
        Me.通所介護結核無.TabIndex = 0
        Me.通所介護結核無.TabStop = True
        Me.通所介護結核無.Tag = "2"
        Me.通所介護結核無.Text = "無"
        Me.通所介護結核無.UseVisualStyleBackColor = True
        '
        '通所介護結核有
        '
        Me.通所介護結核有.AutoSize = True
        Me.通所介護結核有.Location = New System.Drawing.Point(13, 2)
        Me.通所介護結核有.Name = "通所介護結核有"
        Me.通所介護結核有.Size = New System.Drawing.Size(35, 16)
        Me.通所介護結核有.TabIndex = 0
        Me.通所介護結核有.TabStop = True
        Me.通所介護結核有.Tag = "1"
        Me.通所介護結核有.Text = "有"
        Me.通所介護結核有.UseVisualStyleBackColor = True
        '
        '居宅介護支援介護保険
        '
        Me.居宅介護支援介護保険.Controls.Add(Me.居宅介護支援介護保険無)
        Me.居宅介護支援介護保険.Controls.Add(Me.居宅介護支援介護保険有)
        Me.居宅介護支援介護保険.Location = New System.Drawing.Point(307, 584)
        Me.居宅介護支援介護保険.Name = "居宅介護支援介護保険"
        Me.居宅介護支援介護保険.Size = New System.Drawing.Size(107, 22)
        Me.居宅介護支援介護保険.TabIndex = 7
        '
        '居宅介護支援介護保険無
        '
        Me.居宅介護支援介護保険無.AutoSize = True
        Me.居宅介護支援介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.居宅介護支援介護保険無.Name = "居宅介護支援介護保険無"
        Me.居宅介護支援介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.居宅介護支援介護保険無.TabIndex = 0
        Me.居宅介護支援介護保険無.TabStop = True
        Me.居宅介護支援介護保険無.Tag = "2"
        Me.居宅介護支援介護保険無.Text = "無"
        Me.居宅介護支援介護保険無.UseVisualStyleBackColor = True
        '
        '居宅介護支援介護保険有
        '
        Me.居宅介護支援介護保険有.AutoSize = True
        Me.居宅介護支援介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.居宅介護支援介護保険有.Name = "居宅介護支援介護保険有"
        Me.居宅介護支援介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.居宅介護支援介護保険有.TabIndex = 0
        Me.居宅介護支援介護保険有.TabStop = True
        Me.居宅介護支援介護保険有.Tag = "1"
        Me.居宅介護支援介護保険有.Text = "有"
        Me.居宅介護支援介護保険有.UseVisualStyleBackColor = True
        '
        '介護療養型医療施設介護保険
        '
        Me.介護療養型医療施設介護保険.Controls.Add(Me.介護療養型医療施設介護保険無)
        Me.介護療養型医療施設介護保険.Controls.Add(Me.介護療養型医療施設介護保険有)
        Me.介護療養型医療施設介護保険.Location = New System.Drawing.Point(307, 559)
        Me.介護療養型医療施設介護保険.Name = "介護療養型医療施設介護保険"
        Me.介護療養型医療施設介護保険.Size = New System.Drawing.Size(107, 22)
        Me.介護療養型医療施設介護保険.TabIndex = 7
        '
        '介護療養型医療施設介護保険無
        '
        Me.介護療養型医療施設介護保険無.AutoSize = True
        Me.介護療養型医療施設介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.介護療養型医療施設介護保険無.Name = "介護療養型医療施設介護保険無"
        Me.介護療養型医療施設介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.介護療養型医療施設介護保険無.TabIndex = 0
        Me.介護療養型医療施設介護保険無.TabStop = True
        Me.介護療養型医療施設介護保険無.Tag = "2"
        Me.介護療養型医療施設介護保険無.Text = "無"
        Me.介護療養型医療施設介護保険無.UseVisualStyleBackColor = True
        '
        '介護療養型医療施設介護保険有
        '
        Me.介護療養型医療施設介護保険有.AutoSize = True
        Me.介護療養型医療施設介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.介護療養型医療施設介護保険有.Name = "介護療養型医療施設介護保険有"
        Me.介護療養型医療施設介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.介護療養型医療施設介護保険有.TabIndex = 0
        Me.介護療養型医療施設介護保険有.TabStop = True
        Me.介護療養型医療施設介護保険有.Tag = "1"
        Me.介護療養型医療施設介護保険有.Text = "有"
        Me.介護療養型医療施設介護保険有.UseVisualStyleBackColor = True
        '
        '介護老人保険施設介護保険
        '
        Me.介護老人保険施設介護保険.Controls.Add(Me.介護老人保険施設介護保険無)
        Me.介護老人保険施設介護保険.Controls.Add(Me.介護老人保険施設介護保険有)
        Me.介護老人保険施設介護保険.Location = New System.Drawing.Point(307, 533)
        Me.介護老人保険施設介護保険.Name = "介護老人保険施設介護保険"
        Me.介護老人保険施設介護保険.Size = New System.Drawing.Size(107, 22)
        Me.介護老人保険施設介護保険.TabIndex = 7
        '
        '介護老人保険施設介護保険無
        '
        Me.介護老人保険施設介護保険無.AutoSize = True
        Me.介護老人保険施設介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.介護老人保険施設介護保険無.Name = "介護老人保険施設介護保険無"
        Me.介護老人保険施設介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.介護老人保険施設介護保険無.TabIndex = 0
        Me.介護老人保険施設介護保険無.TabStop = True
        Me.介護老人保険施設介護保険無.Tag = "2"
        Me.介護老人保険施設介護保険無.Text = "無"
        Me.介護老人保険施設介護保険無.UseVisualStyleBackColor = True
        '
        '介護老人保険施設介護保険有
        '
        Me.介護老人保険施設介護保険有.AutoSize = True
        Me.介護老人保険施設介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.介護老人保険施設介護保険有.Name = "介護老人保険施設介護保険有"
        Me.介護老人保険施設介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.介護老人保険施設介護保険有.TabIndex = 0
        Me.介護老人保険施設介護保険有.TabStop = True
        Me.介護老人保険施設介護保険有.Tag = "1"
        Me.介護老人保険施設介護保険有.Text = "有"
        Me.介護老人保険施設介護保険有.UseVisualStyleBackColor = True
        '
        '介護老人福祉施設介護保険
        '
        Me.介護老人福祉施設介護保険.Controls.Add(Me.介護老人福祉施設介護保険無)
        Me.介護老人福祉施設介護保険.Controls.Add(Me.介護老人福祉施設介護保険有)
        Me.介護老人福祉施設介護保険.Location = New System.Drawing.Point(307, 507)
        Me.介護老人福祉施設介護保険.Name = "介護老人福祉施設介護保険"
        Me.介護老人福祉施設介護保険.Size = New System.Drawing.Size(107, 22)
        Me.介護老人福祉施設介護保険.TabIndex = 7
        '
        '介護老人福祉施設介護保険無
        '
        Me.介護老人福祉施設介護保険無.AutoSize = True
        Me.介護老人福祉施設介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.介護老人福祉施設介護保険無.Name = "介護老人福祉施設介護保険無"
        Me.介護老人福祉施設介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.介護老人福祉施設介護保険無.TabIndex = 0
        Me.介護老人福祉施設介護保険無.TabStop = True
        Me.介護老人福祉施設介護保険無.Tag = "2"
        Me.介護老人福祉施設介護保険無.Text = "無"
        Me.介護老人福祉施設介護保険無.UseVisualStyleBackColor = True
        '
        '介護老人福祉施設介護保険有
        '
        Me.介護老人福祉施設介護保険有.AutoSize = True
        Me.介護老人福祉施設介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.介護老人福祉施設介護保険有.Name = "介護老人福祉施設介護保険有"
        Me.介護老人福祉施設介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.介護老人福祉施設介護保険有.TabIndex = 0
        Me.介護老人福祉施設介護保険有.TabStop = True
        Me.介護老人福祉施設介護保険有.Tag = "1"
        Me.介護老人福祉施設介護保険有.Text = "有"
        Me.介護老人福祉施設介護保険有.UseVisualStyleBackColor = True
        '
        '特定施設入所者生活介護介護保険
        '
        Me.特定施設入所者生活介護介護保険.Controls.Add(Me.特定施設入所者生活介護介護保険無)
        Me.特定施設入所者生活介護介護保険.Controls.Add(Me.特定施設入所者生活介護介護保険有)
        Me.特定施設入所者生活介護介護保険.Location = New System.Drawing.Point(307, 481)
        Me.特定施設入所者生活介護介護保険.Name = "特定施設入所者生活介護介護保険"
        Me.特定施設入所者生活介護介護保険.Size = New System.Drawing.Size(107, 22)
        Me.特定施設入所者生活介護介護保険.TabIndex = 7
        '
        '特定施設入所者生活介護介護保険無
        '
        Me.特定施設入所者生活介護介護保険無.AutoSize = True
        Me.特定施設入所者生活介護介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.特定施設入所者生活介護介護保険無.Name = "特定施設入所者生活介護介護保険無"
        Me.特定施設入所者生活介護介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.特定施設入所者生活介護介護保険無.TabIndex = 0
        Me.特定施設入所者生活介護介護保険無.TabStop = True
        Me.特定施設入所者生活介護介護保険無.Tag = "2"
        Me.特定施設入所者生活介護介護保険無.Text = "無"
        Me.特定施設入所者生活介護介護保険無.UseVisualStyleBackColor = True
        '
        '特定施設入所者生活介護介護保険有
        '
        Me.特定施設入所者生活介護介護保険有.AutoSize = True
        Me.特定施設入所者生活介護介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.特定施設入所者生活介護介護保険有.Name = "特定施設入所者生活介護介護保険有"
        Me.特定施設入所者生活介護介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.特定施設入所者生活介護介護保険有.TabIndex = 0
        Me.特定施設入所者生活介護介護保険有.TabStop = True
        Me.特定施設入所者生活介護介護保険有.Tag = "1"
        Me.特定施設入所者生活介護介護保険有.Text = "有"
        Me.特定施設入所者生活介護介護保険有.UseVisualStyleBackColor = True
        '
        '痴呆対応型共同生活介護介護保険
        '
        Me.痴呆対応型共同生活介護介護保険.Controls.Add(Me.痴呆対応型共同生活介護介護保険無)
        Me.痴呆対応型共同生活介護介護保険.Controls.Add(Me.痴呆対応型共同生活介護介護保険有)
        Me.痴呆対応型共同生活介護介護保険.Location = New System.Drawing.Point(307, 454)
        Me.痴呆対応型共同生活介護介護保険.Name = "痴呆対応型共同生活介護介護保険"
        Me.痴呆対応型共同生活介護介護保険.Size = New System.Drawing.Size(107, 22)
        Me.痴呆対応型共同生活介護介護保険.TabIndex = 7
        '
        '痴呆対応型共同生活介護介護保険無
        '
        Me.痴呆対応型共同生活介護介護保険無.AutoSize = True
        Me.痴呆対応型共同生活介護介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.痴呆対応型共同生活介護介護保険無.Name = "痴呆対応型共同生活介護介護保険無"
        Me.痴呆対応型共同生活介護介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.痴呆対応型共同生活介護介護保険無.TabIndex = 0
        Me.痴呆対応型共同生活介護介護保険無.TabStop = True
        Me.痴呆対応型共同生活介護介護保険無.Tag = "2"
        Me.痴呆対応型共同生活介護介護保険無.Text = "無"
        Me.痴呆対応型共同生活介護介護保険無.UseVisualStyleBackColor = True
        '
        '痴呆対応型共同生活介護介護保険有
        '
        Me.痴呆対応型共同生活介護介護保険有.AutoSize = True
        Me.痴呆対応型共同生活介護介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.痴呆対応型共同生活介護介護保険有.Name = "痴呆対応型共同生活介護介護保険有"
        Me.痴呆対応型共同生活介護介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.痴呆対応型共同生活介護介護保険有.TabIndex = 0
        Me.痴呆対応型共同生活介護介護保険有.TabStop = True
        Me.痴呆対応型共同生活介護介護保険有.Tag = "1"
        Me.痴呆対応型共同生活介護介護保険有.Text = "有"
        Me.痴呆対応型共同生活介護介護保険有.UseVisualStyleBackColor = True
        '
        '短期入所療養介護介護保険
        '
        Me.短期入所療養介護介護保険.Controls.Add(Me.短期入所療養介護介護保険無)
        Me.短期入所療養介護介護保険.Controls.Add(Me.短期入所療養介護介護保険有)
        Me.短期入所療養介護介護保険.Location = New System.Drawing.Point(307, 429)
        Me.短期入所療養介護介護保険.Name = "短期入所療養介護介護保険"
        Me.短期入所療養介護介護保険.Size = New System.Drawing.Size(107, 22)
        Me.短期入所療養介護介護保険.TabIndex = 7
        '
        '短期入所療養介護介護保険無
        '
        Me.短期入所療養介護介護保険無.AutoSize = True
        Me.短期入所療養介護介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.短期入所療養介護介護保険無.Name = "短期入所療養介護介護保険無"
        Me.短期入所療養介護介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.短期入所療養介護介護保険無.TabIndex = 0
        Me.短期入所療養介護介護保険無.TabStop = True
        Me.短期入所療養介護介護保険無.Tag = "2"
        Me.短期入所療養介護介護保険無.Text = "無"
        Me.短期入所療養介護介護保険無.UseVisualStyleBackColor = True
        '
        '短期入所療養介護介護保険有
        '
        Me.短期入所療養介護介護保険有.AutoSize = True
        Me.短期入所療養介護介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.短期入所療養介護介護保険有.Name = "短期入所療養介護介護保険有"
        Me.短期入所療養介護介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.短期入所療養介護介護保険有.TabIndex = 0
        Me.短期入所療養介護介護保険有.TabStop = True
        Me.短期入所療養介護介護保険有.Tag = "1"
        Me.短期入所療養介護介護保険有.Text = "有"
        Me.短期入所療養介護介護保険有.UseVisualStyleBackColor = True
        '
        '短期入所生活介護介護保険
        '
        Me.短期入所生活介護介護保険.Controls.Add(Me.短期入所生活介護介護保険無)
        Me.短期入所生活介護介護保険.Controls.Add(Me.短期入所生活介護介護保険有)
        Me.短期入所生活介護介護保険.Location = New System.Drawing.Point(307, 403)
        Me.短期入所生活介護介護保険.Name = "短期入所生活介護介護保険"
        Me.短期入所生活介護介護保険.Size = New System.Drawing.Size(107, 22)
        Me.短期入所生活介護介護保険.TabIndex = 7
        '
        '短期入所生活介護介護保険無
        '
        Me.短期入所生活介護介護保険無.AutoSize = True
        Me.短期入所生活介護介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.短期入所生活介護介護保険無.Name = "短期入所生活介護介護保険無"
        Me.短期入所生活介護介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.短期入所生活介護介護保険無.TabIndex = 0
        Me.短期入所生活介護介護保険無.TabStop = True
        Me.短期入所生活介護介護保険無.Tag = "2"
        Me.短期入所生活介護介護保険無.Text = "無"
        Me.短期入所生活介護介護保険無.UseVisualStyleBackColor = True
        '
        '短期入所生活介護介護保険有
        '
        Me.短期入所生活介護介護保険有.AutoSize = True
        Me.短期入所生活介護介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.短期入所生活介護介護保険有.Name = "短期入所生活介護介護保険有"
        Me.短期入所生活介護介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.短期入所生活介護介護保険有.TabIndex = 0
        Me.短期入所生活介護介護保険有.TabStop = True
        Me.短期入所生活介護介護保険有.Tag = "1"
        Me.短期入所生活介護介護保険有.Text = "有"
        Me.短期入所生活介護介護保険有.UseVisualStyleBackColor = True
        '
        '居宅療養管理指導介護保険
        '
        Me.居宅療養管理指導介護保険.Controls.Add(Me.居宅療養管理指導介護保険無)
        Me.居宅療養管理指導介護保険.Controls.Add(Me.居宅療養管理指導介護保険有)
        Me.居宅療養管理指導介護保険.Location = New System.Drawing.Point(307, 376)
        Me.居宅療養管理指導介護保険.Name = "居宅療養管理指導介護保険"
        Me.居宅療養管理指導介護保険.Size = New System.Drawing.Size(107, 22)
        Me.居宅療養管理指導介護保険.TabIndex = 7
        '
        '居宅療養管理指導介護保険無
        '
        Me.居宅療養管理指導介護保険無.AutoSize = True
        Me.居宅療養管理指導介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.居宅療養管理指導介護保険無.Name = "居宅療養管理指導介護保険無"
        Me.居宅療養管理指導介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.居宅療養管理指導介護保険無.TabIndex = 0
        Me.居宅療養管理指導介護保険無.TabStop = True
        Me.居宅療養管理指導介護保険無.Tag = "2"
        Me.居宅療養管理指導介護保険無.Text = "無"
        Me.居宅療養管理指導介護保険無.UseVisualStyleBackColor = True
        '
        '居宅療養管理指導介護保険有
        '
        Me.居宅療養管理指導介護保険有.AutoSize = True
        Me.居宅療養管理指導介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.居宅療養管理指導介護保険有.Name = "居宅療養管理指導介護保険有"
        Me.居宅療養管理指導介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.居宅療養管理指導介護保険有.TabIndex = 0
        Me.居宅療養管理指導介護保険有.TabStop = True
        Me.居宅療養管理指導介護保険有.Tag = "1"
        Me.居宅療養管理指導介護保険有.Text = "有"
        Me.居宅療養管理指導介護保険有.UseVisualStyleBackColor = True
        '
        '通所リハ介護保険
        '
        Me.通所リハ介護保険.Controls.Add(Me.通所リハ介護保険無)
        Me.通所リハ介護保険.Controls.Add(Me.通所リハ介護保険有)
        Me.通所リハ介護保険.Location = New System.Drawing.Point(307, 351)
        Me.通所リハ介護保険.Name = "通所リハ介護保険"
        Me.通所リハ介護保険.Size = New System.Drawing.Size(107, 22)
        Me.通所リハ介護保険.TabIndex = 7
        '
        '通所リハ介護保険無
        '
        Me.通所リハ介護保険無.AutoSize = True
        Me.通所リハ介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.通所リハ介護保険無.Name = "通所リハ介護保険無"
        Me.通所リハ介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.通所リハ介護保険無.TabIndex = 0
        Me.通所リハ介護保険無.TabStop = True
        Me.通所リハ介護保険無.Tag = "2"
        Me.通所リハ介護保険無.Text = "無"
        Me.通所リハ介護保険無.UseVisualStyleBackColor = True
        '
        '通所リハ介護保険有
        '
        Me.通所リハ介護保険有.AutoSize = True
        Me.通所リハ介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.通所リハ介護保険有.Name = "通所リハ介護保険有"
        Me.通所リハ介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.通所リハ介護保険有.TabIndex = 0
        Me.通所リハ介護保険有.TabStop = True
        Me.通所リハ介護保険有.Tag = "1"
        Me.通所リハ介護保険有.Text = "有"
        Me.通所リハ介護保険有.UseVisualStyleBackColor = True
        '
        '通所介護介護保険
        '
        Me.通所介護介護保険.Controls.Add(Me.通所介護介護保険無)
        Me.通所介護介護保険.Controls.Add(Me.通所介護介護保険有)
        Me.通所介護介護保険.Location = New System.Drawing.Point(307, 325)
        Me.通所介護介護保険.Name = "通所介護介護保険"
        Me.通所介護介護保険.Size = New System.Drawing.Size(107, 22)
        Me.通所介護介護保険.TabIndex = 7
        '
        '通所介護介護保険無
        '
        Me.通所介護介護保険無.AutoSize = True
        Me.通所介護介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.通所介護介護保険無.Name = "通所介護介護保険無"
        Me.通所介護介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.通所介護介護保険無.TabIndex = 0
        Me.通所介護介護保険無.TabStop = True
        Me.通所介護介護保険無.Tag = "2"
        Me.通所介護介護保険無.Text = "無"
        Me.通所介護介護保険無.UseVisualStyleBackColor = True
        '
        '通所介護介護保険有
        '
        Me.通所介護介護保険有.AutoSize = True
        Me.通所介護介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.通所介護介護保険有.Name = "通所介護介護保険有"
        Me.通所介護介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.通所介護介護保険有.TabIndex = 0
        Me.通所介護介護保険有.TabStop = True
        Me.通所介護介護保険有.Tag = "1"
        Me.通所介護介護保険有.Text = "有"
        Me.通所介護介護保険有.UseVisualStyleBackColor = True
        '
        '訪問リハ介護保険
        '
        Me.訪問リハ介護保険.Controls.Add(Me.訪問リハ介護保険無)
        Me.訪問リハ介護保険.Controls.Add(Me.訪問リハ介護保険有)
        Me.訪問リハ介護保険.Location = New System.Drawing.Point(307, 298)
        Me.訪問リハ介護保険.Name = "訪問リハ介護保険"
        Me.訪問リハ介護保険.Size = New System.Drawing.Size(107, 22)
        Me.訪問リハ介護保険.TabIndex = 7
        '
        '訪問リハ介護保険無
        '
        Me.訪問リハ介護保険無.AutoSize = True
        Me.訪問リハ介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.訪問リハ介護保険無.Name = "訪問リハ介護保険無"
        Me.訪問リハ介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.訪問リハ介護保険無.TabIndex = 0
        Me.訪問リハ介護保険無.TabStop = True
        Me.訪問リハ介護保険無.Tag = "2"
        Me.訪問リハ介護保険無.Text = "無"
        Me.訪問リハ介護保険無.UseVisualStyleBackColor = True
        '
        '訪問リハ介護保険有
        '
        Me.訪問リハ介護保険有.AutoSize = True
        Me.訪問リハ介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.訪問リハ介護保険有.Name = "訪問リハ介護保険有"
        Me.訪問リハ介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.訪問リハ介護保険有.TabIndex = 0
        Me.訪問リハ介護保険有.TabStop = True
        Me.訪問リハ介護保険有.Tag = "1"
        Me.訪問リハ介護保険有.Text = "有"
        Me.訪問リハ介護保険有.UseVisualStyleBackColor = True
        '
        '訪問看護介護保険
        '
        Me.訪問看護介護保険.Controls.Add(Me.訪問看護介護保険無)
        Me.訪問看護介護保険.Controls.Add(Me.訪問看護介護保険有)
        Me.訪問看護介護保険.Location = New System.Drawing.Point(305, 272)
        Me.訪問看護介護保険.Name = "訪問看護介護保険"
        Me.訪問看護介護保険.Size = New System.Drawing.Size(107, 22)
        Me.訪問看護介護保険.TabIndex = 7
        '
        '訪問看護介護保険無
        '
        Me.訪問看護介護保険無.AutoSize = True
        Me.訪問看護介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.訪問看護介護保険無.Name = "訪問看護介護保険無"
        Me.訪問看護介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.訪問看護介護保険無.TabIndex = 0
        Me.訪問看護介護保険無.TabStop = True
        Me.訪問看護介護保険無.Tag = "2"
        Me.訪問看護介護保険無.Text = "無"
        Me.訪問看護介護保険無.UseVisualStyleBackColor = True
        '
        '福祉用具貸与介護保険
        '
        Me.福祉用具貸与介護保険.Controls.Add(Me.福祉用具貸与介護保険無)
        Me.福祉用具貸与介護保険.Controls.Add(Me.福祉用具貸与介護保険有)
        Me.福祉用具貸与介護保険.Location = New System.Drawing.Point(307, 247)
        Me.福祉用具貸与介護保険.Name = "福祉用具貸与介護保険"
        Me.福祉用具貸与介護保険.Size = New System.Drawing.Size(107, 22)
        Me.福祉用具貸与介護保険.TabIndex = 7
        '
        '訪問入浴介護介護保険
        '
        Me.訪問入浴介護介護保険.Controls.Add(Me.訪問入浴介護介護保険無)
        Me.訪問入浴介護介護保険.Controls.Add(Me.訪問入浴介護介護保険有)
        Me.訪問入浴介護介護保険.Location = New System.Drawing.Point(307, 220)
        Me.訪問入浴介護介護保険.Name = "訪問入浴介護介護保険"
        Me.訪問入浴介護介護保険.Size = New System.Drawing.Size(107, 22)
        Me.訪問入浴介護介護保険.TabIndex = 7
        '
        '居宅介護支援本人負担額
        '
        Me.居宅介護支援本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.居宅介護支援本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.居宅介護支援本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "居宅介護支援本人負担額", True))
        Me.居宅介護支援本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.居宅介護支援本人負担額.Location = New System.Drawing.Point(777, 588)
        Me.居宅介護支援本人負担額.Name = "居宅介護支援本人負担額"
        Me.居宅介護支援本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.居宅介護支援本人負担額.TabIndex = 95
        Me.居宅介護支援本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(900, 588)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(17, 12)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "円"
        '
        '介護療養型医療施設本人負担額
        '
        Me.介護療養型医療施設本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.介護療養型医療施設本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.介護療養型医療施設本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "介護療養型医療施設本人負担額", True))
        Me.介護療養型医療施設本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.介護療養型医療施設本人負担額.Location = New System.Drawing.Point(777, 563)
        Me.介護療養型医療施設本人負担額.Name = "介護療養型医療施設本人負担額"
        Me.介護療養型医療施設本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.介護療養型医療施設本人負担額.TabIndex = 89
        Me.介護療養型医療施設本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(900, 563)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(17, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "円"
        '
        '介護老人保険施設本人負担額
        '
        Me.介護老人保険施設本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.介護老人保険施設本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.介護老人保険施設本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "介護老人保険施設本人負担額", True))
        Me.介護老人保険施設本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.介護老人保険施設本人負担額.Location = New System.Drawing.Point(777, 537)
        Me.介護老人保険施設本人負担額.Name = "介護老人保険施設本人負担額"
        Me.介護老人保険施設本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.介護老人保険施設本人負担額.TabIndex = 83
        Me.介護老人保険施設本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(900, 537)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 12)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "円"
        '
        '介護老人福祉施設本人負担額
        '
        Me.介護老人福祉施設本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.介護老人福祉施設本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.介護老人福祉施設本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "介護老人福祉施設本人負担額", True))
        Me.介護老人福祉施設本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.介護老人福祉施設本人負担額.Location = New System.Drawing.Point(777, 511)
        Me.介護老人福祉施設本人負担額.Name = "介護老人福祉施設本人負担額"
        Me.介護老人福祉施設本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.介護老人福祉施設本人負担額.TabIndex = 77
        Me.介護老人福祉施設本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(900, 511)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 12)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "円"
        '
        '特定施設入所者生活介護本人負担額
        '
        Me.特定施設入所者生活介護本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.特定施設入所者生活介護本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.特定施設入所者生活介護本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "特定施設入所者生活介護本人負担額", True))
        Me.特定施設入所者生活介護本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.特定施設入所者生活介護本人負担額.Location = New System.Drawing.Point(777, 485)
        Me.特定施設入所者生活介護本人負担額.Name = "特定施設入所者生活介護本人負担額"
        Me.特定施設入所者生活介護本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.特定施設入所者生活介護本人負担額.TabIndex = 71
        Me.特定施設入所者生活介護本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(900, 485)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 12)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "円"
        '
        '痴呆対応型共同生活介護本人負担額
        '
        Me.痴呆対応型共同生活介護本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.痴呆対応型共同生活介護本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.痴呆対応型共同生活介護本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "痴呆対応型共同生活介護本人負担額", True))
        Me.痴呆対応型共同生活介護本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.痴呆対応型共同生活介護本人負担額.Location = New System.Drawing.Point(777, 459)
        Me.痴呆対応型共同生活介護本人負担額.Name = "痴呆対応型共同生活介護本人負担額"
        Me.痴呆対応型共同生活介護本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.痴呆対応型共同生活介護本人負担額.TabIndex = 65
        Me.痴呆対応型共同生活介護本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(900, 459)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 12)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "円"
        '
        '短期入所療養介護本人負担額
        '
        Me.短期入所療養介護本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.短期入所療養介護本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.短期入所療養介護本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "短期入所療養介護本人負担額", True))
        Me.短期入所療養介護本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.短期入所療養介護本人負担額.Location = New System.Drawing.Point(777, 433)
        Me.短期入所療養介護本人負担額.Name = "短期入所療養介護本人負担額"
        Me.短期入所療養介護本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.短期入所療養介護本人負担額.TabIndex = 59
        Me.短期入所療養介護本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(900, 433)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "円"
        '
        '短期入所生活介護本人負担額
        '
        Me.短期入所生活介護本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.短期入所生活介護本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.短期入所生活介護本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "短期入所生活介護本人負担額", True))
        Me.短期入所生活介護本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.短期入所生活介護本人負担額.Location = New System.Drawing.Point(777, 407)
        Me.短期入所生活介護本人負担額.Name = "短期入所生活介護本人負担額"
        Me.短期入所生活介護本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.短期入所生活介護本人負担額.TabIndex = 53
        Me.短期入所生活介護本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(900, 407)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 12)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "円"
        '
        '居宅療養管理指導本人負担額
        '
        Me.居宅療養管理指導本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.居宅療養管理指導本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.居宅療養管理指導本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "居宅療養管理指導本人負担額", True))
        Me.居宅療養管理指導本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.居宅療養管理指導本人負担額.Location = New System.Drawing.Point(777, 381)
        Me.居宅療養管理指導本人負担額.Name = "居宅療養管理指導本人負担額"
        Me.居宅療養管理指導本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.居宅療養管理指導本人負担額.TabIndex = 47
        Me.居宅療養管理指導本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(900, 381)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 12)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "円"
        '
        '通所リハ本人負担額
        '
        Me.通所リハ本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.通所リハ本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.通所リハ本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "通所リハ本人負担額", True))
        Me.通所リハ本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.通所リハ本人負担額.Location = New System.Drawing.Point(777, 355)
        Me.通所リハ本人負担額.Name = "通所リハ本人負担額"
        Me.通所リハ本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.通所リハ本人負担額.TabIndex = 41
        Me.通所リハ本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(900, 355)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "円"
        '
        '通所介護本人負担額
        '
        Me.通所介護本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.通所介護本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.通所介護本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "通所介護本人負担額", True))
        Me.通所介護本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.通所介護本人負担額.Location = New System.Drawing.Point(777, 329)
        Me.通所介護本人負担額.Name = "通所介護本人負担額"
        Me.通所介護本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.通所介護本人負担額.TabIndex = 35
        Me.通所介護本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(900, 329)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(17, 12)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "円"
        '
        '訪問リハ本人負担額
        '
        Me.訪問リハ本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.訪問リハ本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.訪問リハ本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "訪問リハ本人負担額", True))
        Me.訪問リハ本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.訪問リハ本人負担額.Location = New System.Drawing.Point(777, 304)
        Me.訪問リハ本人負担額.Name = "訪問リハ本人負担額"
        Me.訪問リハ本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.訪問リハ本人負担額.TabIndex = 29
        Me.訪問リハ本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(900, 304)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "円"
        '
        '訪問看護本人負担額
        '
        Me.訪問看護本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.訪問看護本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.訪問看護本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "訪問看護本人負担額", True))
        Me.訪問看護本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.訪問看護本人負担額.Location = New System.Drawing.Point(777, 278)
        Me.訪問看護本人負担額.Name = "訪問看護本人負担額"
        Me.訪問看護本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.訪問看護本人負担額.TabIndex = 23
        Me.訪問看護本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(900, 278)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "円"
        '
        '福祉用具貸与本人負担額
        '
        Me.福祉用具貸与本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.福祉用具貸与本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.福祉用具貸与本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "福祉用具貸与本人負担額", True))
        Me.福祉用具貸与本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.福祉用具貸与本人負担額.Location = New System.Drawing.Point(777, 251)
        Me.福祉用具貸与本人負担額.Name = "福祉用具貸与本人負担額"
        Me.福祉用具貸与本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.福祉用具貸与本人負担額.TabIndex = 17
        Me.福祉用具貸与本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(900, 251)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 12)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "円"
        '
        '訪問入浴介護本人負担額
        '
        Me.訪問入浴介護本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.訪問入浴介護本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.訪問入浴介護本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "訪問入浴介護本人負担額", True))
        Me.訪問入浴介護本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.訪問入浴介護本人負担額.Location = New System.Drawing.Point(777, 225)
        Me.訪問入浴介護本人負担額.Name = "訪問入浴介護本人負担額"
        Me.訪問入浴介護本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.訪問入浴介護本人負担額.TabIndex = 11
        Me.訪問入浴介護本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(900, 225)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "円"
        '
        '訪問介護本人負担額
        '
        Me.訪問介護本人負担額.BackColor = System.Drawing.SystemColors.Control
        Me.訪問介護本人負担額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.訪問介護本人負担額.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "訪問介護本人負担額", True))
        Me.訪問介護本人負担額.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.訪問介護本人負担額.Location = New System.Drawing.Point(777, 198)
        Me.訪問介護本人負担額.Name = "訪問介護本人負担額"
        Me.訪問介護本人負担額.Size = New System.Drawing.Size(115, 13)
        Me.訪問介護本人負担額.TabIndex = 5
        Me.訪問介護本人負担額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(900, 198)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "円"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(821, 163)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 12)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "本人負担額"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(686, 174)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 12)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "その他"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(575, 174)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "精神"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(462, 174)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "結核"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(333, 174)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "介護保険"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(499, 149)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "他　法　給　付"
        '
        'chk併用
        '
        Me.chk併用.AutoSize = True
        Me.chk併用.Location = New System.Drawing.Point(676, 65)
        Me.chk併用.Name = "chk併用"
        Me.chk併用.Size = New System.Drawing.Size(48, 16)
        Me.chk併用.TabIndex = 6
        Me.chk併用.Text = "併用"
        Me.chk併用.UseVisualStyleBackColor = True
        '
        'chk単独
        '
        Me.chk単独.AutoSize = True
        Me.chk単独.Location = New System.Drawing.Point(582, 65)
        Me.chk単独.Name = "chk単独"
        Me.chk単独.Size = New System.Drawing.Size(48, 16)
        Me.chk単独.TabIndex = 6
        Me.chk単独.Text = "単独"
        Me.chk単独.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(732, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "まで"
        '
        '有効期間2
        '
        Me.有効期間2.BackColor = System.Drawing.SystemColors.Control
        Me.有効期間2.BorderStyle = System.Windows.Forms.BorderStyle.None
        ' Load shows the certification period from 利用者登録 (H27.04.01), which the whole-number column
        ' cannot take back: the box only shows, or the form could not be validated and closed.
        Me.有効期間2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "有効期間終了", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.有効期間2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.有効期間2.Location = New System.Drawing.Point(655, 25)
        Me.有効期間2.Name = "有効期間2"
        Me.有効期間2.Size = New System.Drawing.Size(69, 13)
        Me.有効期間2.TabIndex = 4
        Me.有効期間2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(626, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 12)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "から"
        '
        '有効期間1
        '
        Me.有効期間1.BackColor = System.Drawing.SystemColors.Control
        Me.有効期間1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.有効期間1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "有効期間開始", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.有効期間1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub

End Class
