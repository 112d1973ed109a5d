Partial Class 生活保護法介護券
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Me.福祉用具貸与介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.福祉用具貸与介護保険無.Name = "福祉用具貸与介護保険無"
        Me.福祉用具貸与介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.福祉用具貸与介護保険無.TabIndex = 0
        Me.福祉用具貸与介護保険無.TabStop = True
        Me.福祉用具貸与介護保険無.Tag = "2"
        Me.福祉用具貸与介護保険無.Text = "無"
        Me.福祉用具貸与介護保険無.UseVisualStyleBackColor = True
        '
        '福祉用具貸与介護保険有
        '
        Me.福祉用具貸与介護保険有.AutoSize = True
        Me.福祉用具貸与介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.福祉用具貸与介護保険有.Name = "福祉用具貸与介護保険有"
        Me.福祉用具貸与介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.福祉用具貸与介護保険有.TabIndex = 0
        Me.福祉用具貸与介護保険有.TabStop = True
        Me.福祉用具貸与介護保険有.Tag = "1"
        Me.福祉用具貸与介護保険有.Text = "有"
        Me.福祉用具貸与介護保険有.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 753)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(995, 23)
        Me.StatusStrip1.TabIndex = 74
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(812, 18)
        Me.ToolStripStatusLabel1.Text = "生活保護法介護券　　　　　　　　　　　　　　　　　　　　　　　　　　　　　" & _
    "　　　　　　　　　　　　　　　　　　　　　　　　　　　　　　"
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "公費給付率："
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.訪問介護その他)
        Me.Panel1.Controls.Add(Me.訪問看護その他)
        Me.Panel1.Controls.Add(Me.通所リハその他)
        Me.Panel1.Controls.Add(Me.短期入所療養介護その他)
        Me.Panel1.Controls.Add(Me.Panel29)
        Me.Panel1.Controls.Add(Me.訪問入浴介護その他)
        Me.Panel1.Controls.Add(Me.訪問リハその他)
        Me.Panel1.Controls.Add(Me.居宅介護支援その他)
        Me.Panel1.Controls.Add(Me.居宅療養管理指導その他)
        Me.Panel1.Controls.Add(Me.介護老人保険施設その他)
        Me.Panel1.Controls.Add(Me.痴呆対応型共同生活介護その他)
        Me.Panel1.Controls.Add(Me.特定施設入所者生活介護その他)
        Me.Panel1.Controls.Add(Me.介護老人福祉施設その他)
        Me.Panel1.Controls.Add(Me.短期入所生活介護その他)
        Me.Panel1.Controls.Add(Me.福祉用具貸与その他)
        Me.Panel1.Controls.Add(Me.通所介護その他)
        Me.Panel1.Controls.Add(Me.訪問介護精神)
        Me.Panel1.Controls.Add(Me.訪問看護精神)
        Me.Panel1.Controls.Add(Me.通所リハ精神)
        Me.Panel1.Controls.Add(Me.短期入所療養介護精神)
        Me.Panel1.Controls.Add(Me.介護老人福祉施設精神)
        Me.Panel1.Controls.Add(Me.訪問入浴介護精神)
        Me.Panel1.Controls.Add(Me.訪問リハ精神)
        Me.Panel1.Controls.Add(Me.居宅介護支援精神)
        Me.Panel1.Controls.Add(Me.居宅療養管理指導精神)
        Me.Panel1.Controls.Add(Me.介護療養型医療施設精神)
        Me.Panel1.Controls.Add(Me.痴呆対応型共同生活介護精神)
        Me.Panel1.Controls.Add(Me.特定施設入所者生活介護精神)
        Me.Panel1.Controls.Add(Me.介護老人保険施設精神)
        Me.Panel1.Controls.Add(Me.短期入所生活介護精神)
        Me.Panel1.Controls.Add(Me.福祉用具貸与精神)
        Me.Panel1.Controls.Add(Me.通所介護精神)
        Me.Panel1.Controls.Add(Me.訪問介護介護保険)
        Me.Panel1.Controls.Add(Me.訪問介護結核)
        Me.Panel1.Controls.Add(Me.訪問看護結核)
        Me.Panel1.Controls.Add(Me.通所リハ結核)
        Me.Panel1.Controls.Add(Me.短期入所療養介護結核)
        Me.Panel1.Controls.Add(Me.介護老人福祉施設結核)
        Me.Panel1.Controls.Add(Me.訪問入浴介護結核)
        Me.Panel1.Controls.Add(Me.訪問リハ結核)
        Me.Panel1.Controls.Add(Me.居宅介護支援結核)
        Me.Panel1.Controls.Add(Me.居宅療養管理指導結核)
        Me.Panel1.Controls.Add(Me.介護療養型医療施設結核)
        Me.Panel1.Controls.Add(Me.痴呆対応型共同生活介護結核)
        Me.Panel1.Controls.Add(Me.特定施設入所者生活介護結核)
        Me.Panel1.Controls.Add(Me.介護老人保険施設結核)
        Me.Panel1.Controls.Add(Me.短期入所生活介護結核)
        Me.Panel1.Controls.Add(Me.福祉用具貸与結核)
        Me.Panel1.Controls.Add(Me.通所介護結核)
        Me.Panel1.Controls.Add(Me.居宅介護支援介護保険)
        Me.Panel1.Controls.Add(Me.介護療養型医療施設介護保険)
        Me.Panel1.Controls.Add(Me.介護老人保険施設介護保険)
        Me.Panel1.Controls.Add(Me.介護老人福祉施設介護保険)
        Me.Panel1.Controls.Add(Me.特定施設入所者生活介護介護保険)
        Me.Panel1.Controls.Add(Me.痴呆対応型共同生活介護介護保険)
        Me.Panel1.Controls.Add(Me.短期入所療養介護介護保険)
        Me.Panel1.Controls.Add(Me.短期入所生活介護介護保険)
        Me.Panel1.Controls.Add(Me.居宅療養管理指導介護保険)
        Me.Panel1.Controls.Add(Me.通所リハ介護保険)
        Me.Panel1.Controls.Add(Me.通所介護介護保険)
        Me.Panel1.Controls.Add(Me.訪問リハ介護保険)
        Me.Panel1.Controls.Add(Me.訪問看護介護保険)
        Me.Panel1.Controls.Add(Me.福祉用具貸与介護保険)
        Me.Panel1.Controls.Add(Me.訪問入浴介護介護保険)
        Me.Panel1.Controls.Add(Me.居宅介護支援本人負担額)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.介護療養型医療施設本人負担額)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.介護老人保険施設本人負担額)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.介護老人福祉施設本人負担額)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.特定施設入所者生活介護本人負担額)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.痴呆対応型共同生活介護本人負担額)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.短期入所療養介護本人負担額)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.短期入所生活介護本人負担額)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.居宅療養管理指導本人負担額)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.通所リハ本人負担額)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.通所介護本人負担額)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.訪問リハ本人負担額)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.訪問看護本人負担額)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.福祉用具貸与本人負担額)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.訪問入浴介護本人負担額)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.訪問介護本人負担額)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.chk併用)
        Me.Panel1.Controls.Add(Me.chk単独)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.有効期間2)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.有効期間1)
        Me.Panel1.Controls.Add(Me.被保険者番号)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.CheckBox16)
        Me.Panel1.Controls.Add(Me.CheckBox15)
        Me.Panel1.Controls.Add(Me.CheckBox14)
        Me.Panel1.Controls.Add(Me.CheckBox13)
        Me.Panel1.Controls.Add(Me.CheckBox12)
        Me.Panel1.Controls.Add(Me.CheckBox11)
        Me.Panel1.Controls.Add(Me.CheckBox10)
        Me.Panel1.Controls.Add(Me.CheckBox9)
        Me.Panel1.Controls.Add(Me.CheckBox8)
        Me.Panel1.Controls.Add(Me.CheckBox7)
        Me.Panel1.Controls.Add(Me.CheckBox6)
        Me.Panel1.Controls.Add(Me.CheckBox5)
        Me.Panel1.Controls.Add(Me.CheckBox4)
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.保険者番号)
        Me.Panel1.Controls.Add(Me.受給者番号)
        Me.Panel1.Controls.Add(Me.txt公費負担者番号)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(25, 128)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(943, 609)
        Me.Panel1.TabIndex = 75
        '
        '訪問看護その他
        '
        Me.訪問看護その他.Controls.Add(Me.訪問看護その他無)
        Me.訪問看護その他.Controls.Add(Me.訪問看護その他有)
        Me.訪問看護その他.Location = New System.Drawing.Point(653, 272)
        Me.訪問看護その他.Name = "訪問看護その他"
        Me.訪問看護その他.Size = New System.Drawing.Size(107, 22)
        Me.訪問看護その他.TabIndex = 7
        '
        '短期入所療養介護その他
        '
        Me.短期入所療養介護その他.Controls.Add(Me.短期入所療養介護その他無)
        Me.短期入所療養介護その他.Controls.Add(Me.短期入所療養介護その他有)
        Me.短期入所療養介護その他.Location = New System.Drawing.Point(653, 429)
        Me.短期入所療養介護その他.Name = "短期入所療養介護その他"
        Me.短期入所療養介護その他.Size = New System.Drawing.Size(107, 22)
        Me.短期入所療養介護その他.TabIndex = 7
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.介護老人福祉施設その他無)
        Me.Panel29.Controls.Add(Me.介護老人福祉施設その他有)
        Me.Panel29.Location = New System.Drawing.Point(653, 507)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(107, 22)
        Me.Panel29.TabIndex = 7
        '
        '訪問入浴介護その他
        '
        Me.訪問入浴介護その他.Controls.Add(Me.訪問入浴介護その他無)
        Me.訪問入浴介護その他.Controls.Add(Me.訪問入浴介護その他有)
        Me.訪問入浴介護その他.Location = New System.Drawing.Point(653, 220)
        Me.訪問入浴介護その他.Name = "訪問入浴介護その他"
        Me.訪問入浴介護その他.Size = New System.Drawing.Size(107, 22)
        Me.訪問入浴介護その他.TabIndex = 7
        '
        '訪問リハその他
        '
        Me.訪問リハその他.Controls.Add(Me.訪問リハその他無)
        Me.訪問リハその他.Controls.Add(Me.訪問リハその他有)
        Me.訪問リハその他.Location = New System.Drawing.Point(653, 298)
        Me.訪問リハその他.Name = "訪問リハその他"
        Me.訪問リハその他.Size = New System.Drawing.Size(107, 22)
        Me.訪問リハその他.TabIndex = 7
        '
        '居宅介護支援その他
        '
        Me.居宅介護支援その他.Controls.Add(Me.居宅介護支援その他無)
        Me.居宅介護支援その他.Controls.Add(Me.居宅介護支援その他有)
        Me.居宅介護支援その他.Location = New System.Drawing.Point(653, 584)
        Me.居宅介護支援その他.Name = "居宅介護支援その他"
        Me.居宅介護支援その他.Size = New System.Drawing.Size(107, 22)
        Me.居宅介護支援その他.TabIndex = 7
        '
        '居宅療養管理指導その他
        '
        Me.居宅療養管理指導その他.Controls.Add(Me.居宅療養管理指導その他無)
        Me.居宅療養管理指導その他.Controls.Add(Me.居宅療養管理指導その他有)
        Me.居宅療養管理指導その他.Location = New System.Drawing.Point(653, 376)
        Me.居宅療養管理指導その他.Name = "居宅療養管理指導その他"
        Me.居宅療養管理指導その他.Size = New System.Drawing.Size(107, 22)
        Me.居宅療養管理指導その他.TabIndex = 7
        '
        '居宅療養管理指導その他無
        '
        Me.居宅療養管理指導その他無.AutoSize = True
        Me.居宅療養管理指導その他無.Location = New System.Drawing.Point(64, 2)
        Me.居宅療養管理指導その他無.Name = "居宅療養管理指導その他無"
        Me.居宅療養管理指導その他無.Size = New System.Drawing.Size(35, 16)
        Me.居宅療養管理指導その他無.TabIndex = 0
        Me.居宅療養管理指導その他無.TabStop = True
        Me.居宅療養管理指導その他無.Tag = "2"
        Me.居宅療養管理指導その他無.Text = "無"
        Me.居宅療養管理指導その他無.UseVisualStyleBackColor = True
        '
        '居宅療養管理指導その他有
        '
        Me.居宅療養管理指導その他有.AutoSize = True
        Me.居宅療養管理指導その他有.Location = New System.Drawing.Point(13, 2)
        Me.居宅療養管理指導その他有.Name = "居宅療養管理指導その他有"
        Me.居宅療養管理指導その他有.Size = New System.Drawing.Size(35, 16)
        Me.居宅療養管理指導その他有.TabIndex = 0
        Me.居宅療養管理指導その他有.TabStop = True
        Me.居宅療養管理指導その他有.Tag = "1"
        Me.居宅療養管理指導その他有.Text = "有"
        Me.居宅療養管理指導その他有.UseVisualStyleBackColor = True
        '
        '介護老人保険施設その他
        '
        Me.介護老人保険施設その他.Controls.Add(Me.介護療養型医療施設その他無)
        Me.介護老人保険施設その他.Controls.Add(Me.介護療養型医療施設その他有)
        Me.介護老人保険施設その他.Location = New System.Drawing.Point(653, 558)
        Me.介護老人保険施設その他.Name = "介護老人保険施設その他"
        Me.介護老人保険施設その他.Size = New System.Drawing.Size(107, 22)
        Me.介護老人保険施設その他.TabIndex = 7
        '
        '介護療養型医療施設その他無
        '
        Me.介護療養型医療施設その他無.AutoSize = True
        Me.介護療養型医療施設その他無.Location = New System.Drawing.Point(64, 2)
        Me.介護療養型医療施設その他無.Name = "介護療養型医療施設その他無"
        Me.介護療養型医療施設その他無.Size = New System.Drawing.Size(35, 16)
        Me.介護療養型医療施設その他無.TabIndex = 0
        Me.介護療養型医療施設その他無.TabStop = True
        Me.介護療養型医療施設その他無.Tag = "2"
        Me.介護療養型医療施設その他無.Text = "無"
        Me.介護療養型医療施設その他無.UseVisualStyleBackColor = True
        '
        '介護療養型医療施設その他有
        '
        Me.介護療養型医療施設その他有.AutoSize = True
        Me.介護療養型医療施設その他有.Location = New System.Drawing.Point(13, 2)
        Me.介護療養型医療施設その他有.Name = "介護療養型医療施設その他有"
        Me.介護療養型医療施設その他有.Size = New System.Drawing.Size(35, 16)
        Me.介護療養型医療施設その他有.TabIndex = 0
        Me.介護療養型医療施設その他有.TabStop = True
        Me.介護療養型医療施設その他有.Tag = "1"
        Me.介護療養型医療施設その他有.Text = "有"
        Me.介護療養型医療施設その他有.UseVisualStyleBackColor = True
        '
        '痴呆対応型共同生活介護その他
        '
        Me.痴呆対応型共同生活介護その他.Controls.Add(Me.痴呆対応型共同生活介護その他無)
        Me.痴呆対応型共同生活介護その他.Controls.Add(Me.痴呆対応型共同生活介護その他有)
        Me.痴呆対応型共同生活介護その他.Location = New System.Drawing.Point(653, 454)
        Me.痴呆対応型共同生活介護その他.Name = "痴呆対応型共同生活介護その他"
        Me.痴呆対応型共同生活介護その他.Size = New System.Drawing.Size(107, 22)
        Me.痴呆対応型共同生活介護その他.TabIndex = 7
        '
        '痴呆対応型共同生活介護その他無
        '
        Me.痴呆対応型共同生活介護その他無.AutoSize = True
        Me.痴呆対応型共同生活介護その他無.Location = New System.Drawing.Point(64, 2)
        Me.痴呆対応型共同生活介護その他無.Name = "痴呆対応型共同生活介護その他無"
        Me.痴呆対応型共同生活介護その他無.Size = New System.Drawing.Size(35, 16)
        Me.痴呆対応型共同生活介護その他無.TabIndex = 0
        Me.痴呆対応型共同生活介護その他無.TabStop = True
        Me.痴呆対応型共同生活介護その他無.Tag = "2"
        Me.痴呆対応型共同生活介護その他無.Text = "無"
        Me.痴呆対応型共同生活介護その他無.UseVisualStyleBackColor = True
        '
        '痴呆対応型共同生活介護その他有
        '
        Me.痴呆対応型共同生活介護その他有.AutoSize = True
        Me.痴呆対応型共同生活介護その他有.Location = New System.Drawing.Point(13, 2)
        Me.痴呆対応型共同生活介護その他有.Name = "痴呆対応型共同生活介護その他有"
        Me.痴呆対応型共同生活介護その他有.Size = New System.Drawing.Size(35, 16)
        Me.痴呆対応型共同生活介護その他有.TabIndex = 0
        Me.痴呆対応型共同生活介護その他有.TabStop = True
        Me.痴呆対応型共同生活介護その他有.Tag = "1"
        Me.痴呆対応型共同生活介護その他有.Text = "有"
        Me.痴呆対応型共同生活介護その他有.UseVisualStyleBackColor = True
        '
        '特定施設入所者生活介護その他
        '
        Me.特定施設入所者生活介護その他.Controls.Add(Me.特定施設入所者生活介護その他無)
        Me.特定施設入所者生活介護その他.Controls.Add(Me.特定施設入所者生活介護その他有)
        Me.特定施設入所者生活介護その他.Location = New System.Drawing.Point(653, 481)
        Me.特定施設入所者生活介護その他.Name = "特定施設入所者生活介護その他"
        Me.特定施設入所者生活介護その他.Size = New System.Drawing.Size(107, 22)
        Me.特定施設入所者生活介護その他.TabIndex = 7
        '
        '特定施設入所者生活介護その他無
        '
        Me.特定施設入所者生活介護その他無.AutoSize = True
        Me.特定施設入所者生活介護その他無.Location = New System.Drawing.Point(64, 2)
        Me.特定施設入所者生活介護その他無.Name = "特定施設入所者生活介護その他無"
        Me.特定施設入所者生活介護その他無.Size = New System.Drawing.Size(35, 16)
        Me.特定施設入所者生活介護その他無.TabIndex = 0
        Me.特定施設入所者生活介護その他無.TabStop = True
        Me.特定施設入所者生活介護その他無.Tag = "2"
        Me.特定施設入所者生活介護その他無.Text = "無"
        Me.特定施設入所者生活介護その他無.UseVisualStyleBackColor = True
        '
        '特定施設入所者生活介護その他有
        '
        Me.特定施設入所者生活介護その他有.AutoSize = True
        Me.特定施設入所者生活介護その他有.Location = New System.Drawing.Point(13, 2)
        Me.特定施設入所者生活介護その他有.Name = "特定施設入所者生活介護その他有"
        Me.特定施設入所者生活介護その他有.Size = New System.Drawing.Size(35, 16)
        Me.特定施設入所者生活介護その他有.TabIndex = 0
        Me.特定施設入所者生活介護その他有.TabStop = True
        Me.特定施設入所者生活介護その他有.Tag = "1"
        Me.特定施設入所者生活介護その他有.Text = "有"
        Me.特定施設入所者生活介護その他有.UseVisualStyleBackColor = True
        '
        '介護老人福祉施設その他
        '
        Me.介護老人福祉施設その他.Controls.Add(Me.介護老人保健施設その他無)
        Me.介護老人福祉施設その他.Controls.Add(Me.介護老人保健施設その他有)
        Me.介護老人福祉施設その他.Location = New System.Drawing.Point(653, 533)
        Me.介護老人福祉施設その他.Name = "介護老人福祉施設その他"
        Me.介護老人福祉施設その他.Size = New System.Drawing.Size(107, 22)
        Me.介護老人福祉施設その他.TabIndex = 7
        '
        '介護老人保健施設その他無
        '
        Me.介護老人保健施設その他無.AutoSize = True
        Me.介護老人保健施設その他無.Location = New System.Drawing.Point(64, 2)
        Me.介護老人保健施設その他無.Name = "介護老人保健施設その他無"
        Me.介護老人保健施設その他無.Size = New System.Drawing.Size(35, 16)
        Me.介護老人保健施設その他無.TabIndex = 0
        Me.介護老人保健施設その他無.TabStop = True
        Me.介護老人保健施設その他無.Tag = "2"
        Me.介護老人保健施設その他無.Text = "無"
        Me.介護老人保健施設その他無.UseVisualStyleBackColor = True
        '
        '介護老人保健施設その他有
        '
        Me.介護老人保健施設その他有.AutoSize = True
        Me.介護老人保健施設その他有.Location = New System.Drawing.Point(13, 2)
        Me.介護老人保健施設その他有.Name = "介護老人保健施設その他有"
        Me.介護老人保健施設その他有.Size = New System.Drawing.Size(35, 16)
        Me.介護老人保健施設その他有.TabIndex = 0
        Me.介護老人保健施設その他有.TabStop = True
        Me.介護老人保健施設その他有.Tag = "1"
        Me.介護老人保健施設その他有.Text = "有"
        Me.介護老人保健施設その他有.UseVisualStyleBackColor = True
        '
        '短期入所生活介護その他
        '
        Me.短期入所生活介護その他.Controls.Add(Me.短期入所生活介護その他無)
        Me.短期入所生活介護その他.Controls.Add(Me.短期入所生活介護その他有)
        Me.短期入所生活介護その他.Location = New System.Drawing.Point(653, 402)
        Me.短期入所生活介護その他.Name = "短期入所生活介護その他"
        Me.短期入所生活介護その他.Size = New System.Drawing.Size(107, 22)
        Me.短期入所生活介護その他.TabIndex = 7
        '
        '福祉用具貸与その他
        '
        Me.福祉用具貸与その他.Controls.Add(Me.福祉用具貸与その他無)
        Me.福祉用具貸与その他.Controls.Add(Me.福祉用具貸与その他有)
        Me.福祉用具貸与その他.Location = New System.Drawing.Point(653, 246)
        Me.福祉用具貸与その他.Name = "福祉用具貸与その他"
        Me.福祉用具貸与その他.Size = New System.Drawing.Size(107, 22)
        Me.福祉用具貸与その他.TabIndex = 7
        '
        '通所介護その他
        '
        Me.通所介護その他.Controls.Add(Me.通所介護その他無)
        Me.通所介護その他.Controls.Add(Me.通所介護その他有)
        Me.通所介護その他.Location = New System.Drawing.Point(653, 324)
        Me.通所介護その他.Name = "通所介護その他"
        Me.通所介護その他.Size = New System.Drawing.Size(107, 22)
        Me.通所介護その他.TabIndex = 7
        '
        '訪問介護精神
        '
        Me.訪問介護精神.Controls.Add(Me.訪問介護精神無)
        Me.訪問介護精神.Controls.Add(Me.訪問介護精神有)
        Me.訪問介護精神.Location = New System.Drawing.Point(538, 194)
        Me.訪問介護精神.Name = "訪問介護精神"
        Me.訪問介護精神.Size = New System.Drawing.Size(107, 22)
        Me.訪問介護精神.TabIndex = 7
        '
        '訪問看護精神
        '
        Me.訪問看護精神.Controls.Add(Me.訪問看護精神無)
        Me.訪問看護精神.Controls.Add(Me.訪問看護精神有)
        Me.訪問看護精神.Location = New System.Drawing.Point(538, 273)
        Me.訪問看護精神.Name = "訪問看護精神"
        Me.訪問看護精神.Size = New System.Drawing.Size(107, 22)
        Me.訪問看護精神.TabIndex = 7
        '
        '訪問看護精神無
        '
        Me.訪問看護精神無.AutoSize = True
        Me.訪問看護精神無.Location = New System.Drawing.Point(64, 2)
        Me.訪問看護精神無.Name = "訪問看護精神無"
        Me.訪問看護精神無.Size = New System.Drawing.Size(35, 16)
        Me.訪問看護精神無.TabIndex = 0
        Me.訪問看護精神無.TabStop = True
        Me.訪問看護精神無.Tag = "2"
        Me.訪問看護精神無.Text = "無"
        Me.訪問看護精神無.UseVisualStyleBackColor = True
        '
        '訪問看護精神有
        '
        Me.訪問看護精神有.AutoSize = True
        Me.訪問看護精神有.Location = New System.Drawing.Point(13, 2)
        Me.訪問看護精神有.Name = "訪問看護精神有"
        Me.訪問看護精神有.Size = New System.Drawing.Size(35, 16)
        Me.訪問看護精神有.TabIndex = 0
        Me.訪問看護精神有.TabStop = True
        Me.訪問看護精神有.Tag = "1"
        Me.訪問看護精神有.Text = "有"
        Me.訪問看護精神有.UseVisualStyleBackColor = True
        '
        '通所リハ精神
        '
        Me.通所リハ精神.Controls.Add(Me.通所リハ精神無)
        Me.通所リハ精神.Controls.Add(Me.通所リハ精神有)
        Me.通所リハ精神.Location = New System.Drawing.Point(538, 351)
        Me.通所リハ精神.Name = "通所リハ精神"
        Me.通所リハ精神.Size = New System.Drawing.Size(107, 22)
        Me.通所リハ精神.TabIndex = 7
        '
        '通所リハ精神無
        '
        Me.通所リハ精神無.AutoSize = True
        Me.通所リハ精神無.Location = New System.Drawing.Point(64, 2)
        Me.通所リハ精神無.Name = "通所リハ精神無"
        Me.通所リハ精神無.Size = New System.Drawing.Size(35, 16)
        Me.通所リハ精神無.TabIndex = 0
        Me.通所リハ精神無.TabStop = True
        Me.通所リハ精神無.Tag = "2"
        Me.通所リハ精神無.Text = "無"
        Me.通所リハ精神無.UseVisualStyleBackColor = True
        '
        '通所リハ精神有
        '
        Me.通所リハ精神有.AutoSize = True
        Me.通所リハ精神有.Location = New System.Drawing.Point(13, 2)
        Me.通所リハ精神有.Name = "通所リハ精神有"
        Me.通所リハ精神有.Size = New System.Drawing.Size(35, 16)
        Me.通所リハ精神有.TabIndex = 0
        Me.通所リハ精神有.TabStop = True
        Me.通所リハ精神有.Tag = "1"
        Me.通所リハ精神有.Text = "有"
        Me.通所リハ精神有.UseVisualStyleBackColor = True
        '
        '短期入所療養介護精神
        '
        Me.短期入所療養介護精神.Controls.Add(Me.短期入所療養介護精神無)
        Me.短期入所療養介護精神.Controls.Add(Me.短期入所療養介護精神有)
        Me.短期入所療養介護精神.Location = New System.Drawing.Point(538, 429)
        Me.短期入所療養介護精神.Name = "短期入所療養介護精神"
        Me.短期入所療養介護精神.Size = New System.Drawing.Size(107, 22)
        Me.短期入所療養介護精神.TabIndex = 7
        '
        '介護老人福祉施設精神
        '
        Me.介護老人福祉施設精神.Controls.Add(Me.介護老人福祉施設精神無)
        Me.介護老人福祉施設精神.Controls.Add(Me.介護老人福祉施設精神有)
        Me.介護老人福祉施設精神.Location = New System.Drawing.Point(538, 506)
        Me.介護老人福祉施設精神.Name = "介護老人福祉施設精神"
        Me.介護老人福祉施設精神.Size = New System.Drawing.Size(107, 22)
        Me.介護老人福祉施設精神.TabIndex = 7
        '
        '介護老人福祉施設精神無
        '
        Me.介護老人福祉施設精神無.AutoSize = True
        Me.介護老人福祉施設精神無.Location = New System.Drawing.Point(64, 2)
        Me.介護老人福祉施設精神無.Name = "介護老人福祉施設精神無"
        Me.介護老人福祉施設精神無.Size = New System.Drawing.Size(35, 16)
        Me.介護老人福祉施設精神無.TabIndex = 0
        Me.介護老人福祉施設精神無.TabStop = True
        Me.介護老人福祉施設精神無.Tag = "2"
        Me.介護老人福祉施設精神無.Text = "無"
        Me.介護老人福祉施設精神無.UseVisualStyleBackColor = True
        '
        '訪問入浴介護精神
        '
        Me.訪問入浴介護精神.Controls.Add(Me.訪問入浴介護精神無)
        Me.訪問入浴介護精神.Controls.Add(Me.訪問入浴介護精神有)
        Me.訪問入浴介護精神.Location = New System.Drawing.Point(538, 220)
        Me.訪問入浴介護精神.Name = "訪問入浴介護精神"
        Me.訪問入浴介護精神.Size = New System.Drawing.Size(107, 22)
        Me.訪問入浴介護精神.TabIndex = 7
        '
        '訪問入浴介護精神無
        '
        Me.訪問入浴介護精神無.AutoSize = True
        Me.訪問入浴介護精神無.Location = New System.Drawing.Point(64, 2)
        Me.訪問入浴介護精神無.Name = "訪問入浴介護精神無"
        Me.訪問入浴介護精神無.Size = New System.Drawing.Size(35, 16)
        Me.訪問入浴介護精神無.TabIndex = 9
        Me.訪問入浴介護精神無.TabStop = True
        Me.訪問入浴介護精神無.Tag = "2"
        Me.訪問入浴介護精神無.Text = "無"
        Me.訪問入浴介護精神無.UseVisualStyleBackColor = True
        '
        '訪問入浴介護精神有
        '
        Me.訪問入浴介護精神有.AutoSize = True
        Me.訪問入浴介護精神有.Location = New System.Drawing.Point(13, 2)
        Me.訪問入浴介護精神有.Name = "訪問入浴介護精神有"
        Me.訪問入浴介護精神有.Size = New System.Drawing.Size(35, 16)
        Me.訪問入浴介護精神有.TabIndex = 9
        Me.訪問入浴介護精神有.TabStop = True
        Me.訪問入浴介護精神有.Tag = "1"
        Me.訪問入浴介護精神有.Text = "有"
        Me.訪問入浴介護精神有.UseVisualStyleBackColor = True
        '
        '訪問リハ精神
        '
        Me.訪問リハ精神.Controls.Add(Me.訪問リハ精神無)
        Me.訪問リハ精神.Controls.Add(Me.訪問リハ精神有)
        Me.訪問リハ精神.Location = New System.Drawing.Point(538, 298)
        Me.訪問リハ精神.Name = "訪問リハ精神"
        Me.訪問リハ精神.Size = New System.Drawing.Size(107, 22)
        Me.訪問リハ精神.TabIndex = 7
        '
        '訪問リハ精神無
        '
        Me.訪問リハ精神無.AutoSize = True
        Me.訪問リハ精神無.Location = New System.Drawing.Point(64, 2)
        Me.訪問リハ精神無.Name = "訪問リハ精神無"
        Me.訪問リハ精神無.Size = New System.Drawing.Size(35, 16)
        Me.訪問リハ精神無.TabIndex = 0
        Me.訪問リハ精神無.TabStop = True
        Me.訪問リハ精神無.Tag = "2"
        Me.訪問リハ精神無.Text = "無"
        Me.訪問リハ精神無.UseVisualStyleBackColor = True
        '
        '訪問リハ精神有
        '
        Me.訪問リハ精神有.AutoSize = True
        Me.訪問リハ精神有.Location = New System.Drawing.Point(13, 2)
        Me.訪問リハ精神有.Name = "訪問リハ精神有"
        Me.訪問リハ精神有.Size = New System.Drawing.Size(35, 16)
        Me.訪問リハ精神有.TabIndex = 0
        Me.訪問リハ精神有.TabStop = True
        Me.訪問リハ精神有.Tag = "1"
        Me.訪問リハ精神有.Text = "有"
        Me.訪問リハ精神有.UseVisualStyleBackColor = True
        '
        '居宅介護支援精神
        '
        Me.居宅介護支援精神.Controls.Add(Me.居宅介護支援精神無)
        Me.居宅介護支援精神.Controls.Add(Me.居宅介護支援精神有)
        Me.居宅介護支援精神.Location = New System.Drawing.Point(538, 583)
        Me.居宅介護支援精神.Name = "居宅介護支援精神"
        Me.居宅介護支援精神.Size = New System.Drawing.Size(107, 22)
        Me.居宅介護支援精神.TabIndex = 7
        '
        '居宅介護支援精神無
        '
        Me.居宅介護支援精神無.AutoSize = True
        Me.居宅介護支援精神無.Location = New System.Drawing.Point(64, 2)
        Me.居宅介護支援精神無.Name = "居宅介護支援精神無"
        Me.居宅介護支援精神無.Size = New System.Drawing.Size(35, 16)
        Me.居宅介護支援精神無.TabIndex = 0
        Me.居宅介護支援精神無.TabStop = True
        Me.居宅介護支援精神無.Tag = "2"
        Me.居宅介護支援精神無.Text = "無"
        Me.居宅介護支援精神無.UseVisualStyleBackColor = True
        '
        '居宅介護支援精神有
        '
        Me.居宅介護支援精神有.AutoSize = True
        Me.居宅介護支援精神有.Location = New System.Drawing.Point(13, 2)
        Me.居宅介護支援精神有.Name = "居宅介護支援精神有"
        Me.居宅介護支援精神有.Size = New System.Drawing.Size(35, 16)
        Me.居宅介護支援精神有.TabIndex = 0
        Me.居宅介護支援精神有.TabStop = True
        Me.居宅介護支援精神有.Tag = "1"
        Me.居宅介護支援精神有.Text = "有"
        Me.居宅介護支援精神有.UseVisualStyleBackColor = True
        '
        '居宅療養管理指導精神
        '
        Me.居宅療養管理指導精神.Controls.Add(Me.居宅療養管理指導精神無)
        Me.居宅療養管理指導精神.Controls.Add(Me.居宅療養管理指導精神有)
        Me.居宅療養管理指導精神.Location = New System.Drawing.Point(538, 376)
        Me.居宅療養管理指導精神.Name = "居宅療養管理指導精神"
        Me.居宅療養管理指導精神.Size = New System.Drawing.Size(107, 22)
        Me.居宅療養管理指導精神.TabIndex = 7
        '
        '居宅療養管理指導精神無
        '
        Me.居宅療養管理指導精神無.AutoSize = True
        Me.居宅療養管理指導精神無.Location = New System.Drawing.Point(64, 2)
        Me.居宅療養管理指導精神無.Name = "居宅療養管理指導精神無"
        Me.居宅療養管理指導精神無.Size = New System.Drawing.Size(35, 16)
        Me.居宅療養管理指導精神無.TabIndex = 0
        Me.居宅療養管理指導精神無.TabStop = True
        Me.居宅療養管理指導精神無.Tag = "2"
        Me.居宅療養管理指導精神無.Text = "無"
        Me.居宅療養管理指導精神無.UseVisualStyleBackColor = True
        '
        '居宅療養管理指導精神有
        '
        Me.居宅療養管理指導精神有.AutoSize = True
        Me.居宅療養管理指導精神有.Location = New System.Drawing.Point(13, 2)
        Me.居宅療養管理指導精神有.Name = "居宅療養管理指導精神有"
        Me.居宅療養管理指導精神有.Size = New System.Drawing.Size(35, 16)
        Me.居宅療養管理指導精神有.TabIndex = 0
        Me.居宅療養管理指導精神有.TabStop = True
        Me.居宅療養管理指導精神有.Tag = "1"
        Me.居宅療養管理指導精神有.Text = "有"
        Me.居宅療養管理指導精神有.UseVisualStyleBackColor = True
        '
        '介護療養型医療施設精神
        '
        Me.介護療養型医療施設精神.Controls.Add(Me.介護療養型医療施設精神無)
        Me.介護療養型医療施設精神.Controls.Add(Me.介護療養型医療施設精神有)
        Me.介護療養型医療施設精神.Location = New System.Drawing.Point(538, 559)
        Me.介護療養型医療施設精神.Name = "介護療養型医療施設精神"
        Me.介護療養型医療施設精神.Size = New System.Drawing.Size(107, 22)
        Me.介護療養型医療施設精神.TabIndex = 7
        '
        '介護療養型医療施設精神無
        '
        Me.介護療養型医療施設精神無.AutoSize = True
        Me.介護療養型医療施設精神無.Location = New System.Drawing.Point(64, 2)
        Me.介護療養型医療施設精神無.Name = "介護療養型医療施設精神無"
        Me.介護療養型医療施設精神無.Size = New System.Drawing.Size(35, 16)
        Me.介護療養型医療施設精神無.TabIndex = 0
        Me.介護療養型医療施設精神無.TabStop = True
        Me.介護療養型医療施設精神無.Tag = "2"
        Me.介護療養型医療施設精神無.Text = "無"
        Me.介護療養型医療施設精神無.UseVisualStyleBackColor = True
        '
        '介護療養型医療施設精神有
        '
        Me.介護療養型医療施設精神有.AutoSize = True
        Me.介護療養型医療施設精神有.Location = New System.Drawing.Point(13, 2)
        Me.介護療養型医療施設精神有.Name = "介護療養型医療施設精神有"
        Me.介護療養型医療施設精神有.Size = New System.Drawing.Size(35, 16)
        Me.介護療養型医療施設精神有.TabIndex = 0
        Me.介護療養型医療施設精神有.TabStop = True
        Me.介護療養型医療施設精神有.Tag = "1"
        Me.介護療養型医療施設精神有.Text = "有"
        Me.介護療養型医療施設精神有.UseVisualStyleBackColor = True
        '
        '痴呆対応型共同生活介護精神
        '
        Me.痴呆対応型共同生活介護精神.Controls.Add(Me.痴呆対応型共同生活介護精神無)
        Me.痴呆対応型共同生活介護精神.Controls.Add(Me.痴呆対応型共同生活介護精神有)
        Me.痴呆対応型共同生活介護精神.Location = New System.Drawing.Point(538, 454)
        Me.痴呆対応型共同生活介護精神.Name = "痴呆対応型共同生活介護精神"
        Me.痴呆対応型共同生活介護精神.Size = New System.Drawing.Size(107, 22)
        Me.痴呆対応型共同生活介護精神.TabIndex = 7
        '
        '痴呆対応型共同生活介護精神無
        '
        Me.痴呆対応型共同生活介護精神無.AutoSize = True
        Me.痴呆対応型共同生活介護精神無.Location = New System.Drawing.Point(64, 2)
        Me.痴呆対応型共同生活介護精神無.Name = "痴呆対応型共同生活介護精神無"
        Me.痴呆対応型共同生活介護精神無.Size = New System.Drawing.Size(35, 16)
        Me.痴呆対応型共同生活介護精神無.TabIndex = 0
        Me.痴呆対応型共同生活介護精神無.TabStop = True
        Me.痴呆対応型共同生活介護精神無.Tag = "2"
        Me.痴呆対応型共同生活介護精神無.Text = "無"
        Me.痴呆対応型共同生活介護精神無.UseVisualStyleBackColor = True
        '
        '痴呆対応型共同生活介護精神有
        '
        Me.痴呆対応型共同生活介護精神有.AutoSize = True
        Me.痴呆対応型共同生活介護精神有.Location = New System.Drawing.Point(13, 2)
        Me.痴呆対応型共同生活介護精神有.Name = "痴呆対応型共同生活介護精神有"
        Me.痴呆対応型共同生活介護精神有.Size = New System.Drawing.Size(35, 16)
        Me.痴呆対応型共同生活介護精神有.TabIndex = 0
        Me.痴呆対応型共同生活介護精神有.TabStop = True
        Me.痴呆対応型共同生活介護精神有.Tag = "1"
        Me.痴呆対応型共同生活介護精神有.Text = "有"
        Me.痴呆対応型共同生活介護精神有.UseVisualStyleBackColor = True
        '
        '特定施設入所者生活介護精神
        '
        Me.特定施設入所者生活介護精神.Controls.Add(Me.特定施設入所者生活介護精神無)
        Me.特定施設入所者生活介護精神.Controls.Add(Me.特定施設入所者生活介護精神有)
        Me.特定施設入所者生活介護精神.Location = New System.Drawing.Point(538, 480)
        Me.特定施設入所者生活介護精神.Name = "特定施設入所者生活介護精神"
        Me.特定施設入所者生活介護精神.Size = New System.Drawing.Size(107, 22)
        Me.特定施設入所者生活介護精神.TabIndex = 7
        '
        '特定施設入所者生活介護精神無
        '
        Me.特定施設入所者生活介護精神無.AutoSize = True
        Me.特定施設入所者生活介護精神無.Location = New System.Drawing.Point(64, 2)
        Me.特定施設入所者生活介護精神無.Name = "特定施設入所者生活介護精神無"
        Me.特定施設入所者生活介護精神無.Size = New System.Drawing.Size(35, 16)
        Me.特定施設入所者生活介護精神無.TabIndex = 0
        Me.特定施設入所者生活介護精神無.TabStop = True
        Me.特定施設入所者生活介護精神無.Tag = "2"
        Me.特定施設入所者生活介護精神無.Text = "無"
        Me.特定施設入所者生活介護精神無.UseVisualStyleBackColor = True
        '
        '特定施設入所者生活介護精神有
        '
        Me.特定施設入所者生活介護精神有.AutoSize = True
        Me.特定施設入所者生活介護精神有.Location = New System.Drawing.Point(13, 2)
        Me.特定施設入所者生活介護精神有.Name = "特定施設入所者生活介護精神有"
        Me.特定施設入所者生活介護精神有.Size = New System.Drawing.Size(35, 16)
        Me.特定施設入所者生活介護精神有.TabIndex = 0
        Me.特定施設入所者生活介護精神有.TabStop = True
        Me.特定施設入所者生活介護精神有.Tag = "1"
        Me.特定施設入所者生活介護精神有.Text = "有"
        Me.特定施設入所者生活介護精神有.UseVisualStyleBackColor = True
        '
        '介護老人保険施設精神
        '
        Me.介護老人保険施設精神.Controls.Add(Me.介護老人保険施設精神無)
        Me.介護老人保険施設精神.Controls.Add(Me.介護老人保険施設精神有)
        Me.介護老人保険施設精神.Location = New System.Drawing.Point(538, 532)
        Me.介護老人保険施設精神.Name = "介護老人保険施設精神"
        Me.介護老人保険施設精神.Size = New System.Drawing.Size(107, 22)
        Me.介護老人保険施設精神.TabIndex = 7
        '
        '短期入所生活介護精神
        '
        Me.短期入所生活介護精神.Controls.Add(Me.短期入所生活介護精神無)
        Me.短期入所生活介護精神.Controls.Add(Me.短期入所生活介護精神有)
        Me.短期入所生活介護精神.Location = New System.Drawing.Point(538, 402)
        Me.短期入所生活介護精神.Name = "短期入所生活介護精神"
        Me.短期入所生活介護精神.Size = New System.Drawing.Size(107, 22)
        Me.短期入所生活介護精神.TabIndex = 7
        '
        '短期入所生活介護精神無
        '
        Me.短期入所生活介護精神無.AutoSize = True
        Me.短期入所生活介護精神無.Location = New System.Drawing.Point(64, 2)
        Me.短期入所生活介護精神無.Name = "短期入所生活介護精神無"
        Me.短期入所生活介護精神無.Size = New System.Drawing.Size(35, 16)
        Me.短期入所生活介護精神無.TabIndex = 0
        Me.短期入所生活介護精神無.TabStop = True
        Me.短期入所生活介護精神無.Tag = "2"
        Me.短期入所生活介護精神無.Text = "無"
        Me.短期入所生活介護精神無.UseVisualStyleBackColor = True
        '
        '短期入所生活介護精神有
        '
        Me.短期入所生活介護精神有.AutoSize = True
        Me.短期入所生活介護精神有.Location = New System.Drawing.Point(13, 2)
        Me.短期入所生活介護精神有.Name = "短期入所生活介護精神有"
        Me.短期入所生活介護精神有.Size = New System.Drawing.Size(35, 16)
        Me.短期入所生活介護精神有.TabIndex = 0
        Me.短期入所生活介護精神有.TabStop = True
        Me.短期入所生活介護精神有.Tag = "1"
        Me.短期入所生活介護精神有.Text = "有"
        Me.短期入所生活介護精神有.UseVisualStyleBackColor = True
        '
        '福祉用具貸与精神
        '
        Me.福祉用具貸与精神.Controls.Add(Me.福祉用具貸与精神無)
        Me.福祉用具貸与精神.Controls.Add(Me.福祉用具貸与精神有)
        Me.福祉用具貸与精神.Location = New System.Drawing.Point(538, 246)
        Me.福祉用具貸与精神.Name = "福祉用具貸与精神"
        Me.福祉用具貸与精神.Size = New System.Drawing.Size(107, 22)
        Me.福祉用具貸与精神.TabIndex = 7
        '
        '福祉用具貸与精神無
        '
        Me.福祉用具貸与精神無.AutoSize = True
        Me.福祉用具貸与精神無.Location = New System.Drawing.Point(64, 2)
        Me.福祉用具貸与精神無.Name = "福祉用具貸与精神無"
        Me.福祉用具貸与精神無.Size = New System.Drawing.Size(35, 16)
        Me.福祉用具貸与精神無.TabIndex = 0
        Me.福祉用具貸与精神無.TabStop = True
        Me.福祉用具貸与精神無.Tag = "2"
        Me.福祉用具貸与精神無.Text = "無"
        Me.福祉用具貸与精神無.UseVisualStyleBackColor = True
        '
        '福祉用具貸与精神有
        '
        Me.福祉用具貸与精神有.AutoSize = True
        Me.福祉用具貸与精神有.Location = New System.Drawing.Point(13, 2)
        Me.福祉用具貸与精神有.Name = "福祉用具貸与精神有"
        Me.福祉用具貸与精神有.Size = New System.Drawing.Size(35, 16)
        Me.福祉用具貸与精神有.TabIndex = 0
        Me.福祉用具貸与精神有.TabStop = True
        Me.福祉用具貸与精神有.Tag = "1"
        Me.福祉用具貸与精神有.Text = "有"
        Me.福祉用具貸与精神有.UseVisualStyleBackColor = True
        '
        '通所介護精神
        '
        Me.通所介護精神.Controls.Add(Me.通所介護精神無)
        Me.通所介護精神.Controls.Add(Me.通所介護精神有)
        Me.通所介護精神.Location = New System.Drawing.Point(538, 324)
        Me.通所介護精神.Name = "通所介護精神"
        Me.通所介護精神.Size = New System.Drawing.Size(107, 22)
        Me.通所介護精神.TabIndex = 7
        '
        '通所介護精神無
        '
        Me.通所介護精神無.AutoSize = True
        Me.通所介護精神無.Location = New System.Drawing.Point(64, 2)
        Me.通所介護精神無.Name = "通所介護精神無"
        Me.通所介護精神無.Size = New System.Drawing.Size(35, 16)
        Me.通所介護精神無.TabIndex = 0
        Me.通所介護精神無.TabStop = True
        Me.通所介護精神無.Tag = "2"
        Me.通所介護精神無.Text = "無"
        Me.通所介護精神無.UseVisualStyleBackColor = True
        '
        '通所介護精神有
        '
        Me.通所介護精神有.AutoSize = True
        Me.通所介護精神有.Location = New System.Drawing.Point(13, 2)
        Me.通所介護精神有.Name = "通所介護精神有"
        Me.通所介護精神有.Size = New System.Drawing.Size(35, 16)
        Me.通所介護精神有.TabIndex = 0
        Me.通所介護精神有.TabStop = True
        Me.通所介護精神有.Tag = "1"
        Me.通所介護精神有.Text = "有"
        Me.通所介護精神有.UseVisualStyleBackColor = True
        '
        '訪問介護介護保険
        '
        Me.訪問介護介護保険.Controls.Add(Me.訪問介護介護保険無)
        Me.訪問介護介護保険.Controls.Add(Me.訪問介護介護保険有)
        Me.訪問介護介護保険.Location = New System.Drawing.Point(308, 194)
        Me.訪問介護介護保険.Name = "訪問介護介護保険"
        Me.訪問介護介護保険.Size = New System.Drawing.Size(107, 22)
        Me.訪問介護介護保険.TabIndex = 7
        '
        '訪問介護結核
        '
        Me.訪問介護結核.Controls.Add(Me.訪問介護結核無)
        Me.訪問介護結核.Controls.Add(Me.訪問介護結核有)
        Me.訪問介護結核.Location = New System.Drawing.Point(424, 194)
        Me.訪問介護結核.Name = "訪問介護結核"
        Me.訪問介護結核.Size = New System.Drawing.Size(107, 22)
        Me.訪問介護結核.TabIndex = 7
        '
        '訪問看護結核
        '
        Me.訪問看護結核.Controls.Add(Me.訪問看護結核無)
        Me.訪問看護結核.Controls.Add(Me.訪問看護結核有)
        Me.訪問看護結核.Location = New System.Drawing.Point(424, 273)
        Me.訪問看護結核.Name = "訪問看護結核"
        Me.訪問看護結核.Size = New System.Drawing.Size(107, 22)
        Me.訪問看護結核.TabIndex = 7
        '
        '通所リハ結核
        '
        Me.通所リハ結核.Controls.Add(Me.通所リハ結核無)
        Me.通所リハ結核.Controls.Add(Me.通所リハ結核有)
        Me.通所リハ結核.Location = New System.Drawing.Point(424, 351)
        Me.通所リハ結核.Name = "通所リハ結核"
        Me.通所リハ結核.Size = New System.Drawing.Size(107, 22)
        Me.通所リハ結核.TabIndex = 7
        '
        '短期入所療養介護結核
        '
        Me.短期入所療養介護結核.Controls.Add(Me.短期入所療養介護結核無)
        Me.短期入所療養介護結核.Controls.Add(Me.短期入所療養介護結核有)
        Me.短期入所療養介護結核.Location = New System.Drawing.Point(424, 429)
        Me.短期入所療養介護結核.Name = "短期入所療養介護結核"
        Me.短期入所療養介護結核.Size = New System.Drawing.Size(107, 22)
        Me.短期入所療養介護結核.TabIndex = 7
        '
        '介護老人福祉施設結核
        '
        Me.介護老人福祉施設結核.Controls.Add(Me.介護老人福祉施設結核無)
        Me.介護老人福祉施設結核.Controls.Add(Me.介護老人福祉施設結核有)
        Me.介護老人福祉施設結核.Location = New System.Drawing.Point(424, 507)
        Me.介護老人福祉施設結核.Name = "介護老人福祉施設結核"
        Me.介護老人福祉施設結核.Size = New System.Drawing.Size(107, 22)
        Me.介護老人福祉施設結核.TabIndex = 7
        '
        '訪問入浴介護結核
        '
        Me.訪問入浴介護結核.Controls.Add(Me.訪問入浴介護結核無)
        Me.訪問入浴介護結核.Controls.Add(Me.訪問入浴介護結核有)
        Me.訪問入浴介護結核.Location = New System.Drawing.Point(424, 220)
        Me.訪問入浴介護結核.Name = "訪問入浴介護結核"
        Me.訪問入浴介護結核.Size = New System.Drawing.Size(107, 22)
        Me.訪問入浴介護結核.TabIndex = 7
        '
        '訪問リハ結核
        '
        Me.訪問リハ結核.Controls.Add(Me.訪問リハ結核無)
        Me.訪問リハ結核.Controls.Add(Me.訪問リハ結核有)
        Me.訪問リハ結核.Location = New System.Drawing.Point(424, 298)
        Me.訪問リハ結核.Name = "訪問リハ結核"
        Me.訪問リハ結核.Size = New System.Drawing.Size(107, 22)
        Me.訪問リハ結核.TabIndex = 7
        '
        '居宅介護支援結核
        '
        Me.居宅介護支援結核.Controls.Add(Me.居宅介護支援結核無)
        Me.居宅介護支援結核.Controls.Add(Me.居宅介護支援結核有)
        Me.居宅介護支援結核.Location = New System.Drawing.Point(424, 584)
        Me.居宅介護支援結核.Name = "居宅介護支援結核"
        Me.居宅介護支援結核.Size = New System.Drawing.Size(107, 22)
        Me.居宅介護支援結核.TabIndex = 7
        '
        '居宅療養管理指導結核
        '
        Me.居宅療養管理指導結核.Controls.Add(Me.居宅療養管理指導結核無)
        Me.居宅療養管理指導結核.Controls.Add(Me.居宅療養管理指導結核有)
        Me.居宅療養管理指導結核.Location = New System.Drawing.Point(424, 376)
        Me.居宅療養管理指導結核.Name = "居宅療養管理指導結核"
        Me.居宅療養管理指導結核.Size = New System.Drawing.Size(107, 22)
        Me.居宅療養管理指導結核.TabIndex = 7
        '
        '介護療養型医療施設結核
        '
        Me.介護療養型医療施設結核.Controls.Add(Me.介護療養型医療施設結核無)
        Me.介護療養型医療施設結核.Controls.Add(Me.介護療養型医療施設結核有)
        Me.介護療養型医療施設結核.Location = New System.Drawing.Point(424, 559)
        Me.介護療養型医療施設結核.Name = "介護療養型医療施設結核"
        Me.介護療養型医療施設結核.Size = New System.Drawing.Size(107, 22)
        Me.介護療養型医療施設結核.TabIndex = 7
        '
        '痴呆対応型共同生活介護結核
        '
        Me.痴呆対応型共同生活介護結核.Controls.Add(Me.痴呆対応型共同生活介護結核無)
        Me.痴呆対応型共同生活介護結核.Controls.Add(Me.痴呆対応型共同生活介護結核有)
        Me.痴呆対応型共同生活介護結核.Location = New System.Drawing.Point(424, 454)
        Me.痴呆対応型共同生活介護結核.Name = "痴呆対応型共同生活介護結核"
        Me.痴呆対応型共同生活介護結核.Size = New System.Drawing.Size(107, 22)
        Me.痴呆対応型共同生活介護結核.TabIndex = 7
        '
        '痴呆対応型共同生活介護結核無
        '
        Me.痴呆対応型共同生活介護結核無.AutoSize = True
        Me.痴呆対応型共同生活介護結核無.Location = New System.Drawing.Point(64, 2)
        Me.痴呆対応型共同生活介護結核無.Name = "痴呆対応型共同生活介護結核無"
        Me.痴呆対応型共同生活介護結核無.Size = New System.Drawing.Size(35, 16)
        Me.痴呆対応型共同生活介護結核無.TabIndex = 0
        Me.痴呆対応型共同生活介護結核無.TabStop = True
        Me.痴呆対応型共同生活介護結核無.Tag = "2"
        Me.痴呆対応型共同生活介護結核無.Text = "無"
        Me.痴呆対応型共同生活介護結核無.UseVisualStyleBackColor = True
        '
        '痴呆対応型共同生活介護結核有
        '
        Me.痴呆対応型共同生活介護結核有.AutoSize = True
        Me.痴呆対応型共同生活介護結核有.Location = New System.Drawing.Point(13, 2)
        Me.痴呆対応型共同生活介護結核有.Name = "痴呆対応型共同生活介護結核有"
        Me.痴呆対応型共同生活介護結核有.Size = New System.Drawing.Size(35, 16)
        Me.痴呆対応型共同生活介護結核有.TabIndex = 0
        Me.痴呆対応型共同生活介護結核有.TabStop = True
        Me.痴呆対応型共同生活介護結核有.Tag = "1"
        Me.痴呆対応型共同生活介護結核有.Text = "有"
        Me.痴呆対応型共同生活介護結核有.UseVisualStyleBackColor = True
    End Sub

End Class
