Partial Class 保険優先公費一覧
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(保険優先公費一覧))
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(17, 11)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(17, 12)
        Me.Label126.TabIndex = 12
        Me.Label126.Text = "13"
        '
        'Panel131
        '
        Me.Panel131.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel131.Controls.Add(Me.Label118)
        Me.Panel131.Location = New System.Drawing.Point(105, 1118)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(48, 55)
        Me.Panel131.TabIndex = 0
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(17, 11)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(17, 12)
        Me.Label118.TabIndex = 12
        Me.Label118.Text = "12"
        '
        'Panel113
        '
        Me.Panel113.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel113.Controls.Add(Me.Label102)
        Me.Panel113.Location = New System.Drawing.Point(106, 1031)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(48, 87)
        Me.Panel113.TabIndex = 0
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(17, 11)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(17, 12)
        Me.Label102.TabIndex = 12
        Me.Label102.Text = "11"
        '
        'Panel104
        '
        Me.Panel104.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel104.Controls.Add(Me.Label94)
        Me.Panel104.Location = New System.Drawing.Point(106, 891)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(48, 140)
        Me.Panel104.TabIndex = 0
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(17, 11)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(17, 12)
        Me.Label94.TabIndex = 12
        Me.Label94.Text = "10"
        '
        'Panel95
        '
        Me.Panel95.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel95.Controls.Add(Me.Label86)
        Me.Panel95.Location = New System.Drawing.Point(106, 773)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(48, 118)
        Me.Panel95.TabIndex = 0
        '
        'Panel86
        '
        Me.Panel86.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel86.Controls.Add(Me.Label78)
        Me.Panel86.Location = New System.Drawing.Point(106, 672)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(48, 101)
        Me.Panel86.TabIndex = 0
        '
        'Panel77
        '
        Me.Panel77.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel77.Controls.Add(Me.Label70)
        Me.Panel77.Location = New System.Drawing.Point(106, 558)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(48, 114)
        Me.Panel77.TabIndex = 0
        '
        'Panel68
        '
        Me.Panel68.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel68.Controls.Add(Me.Label62)
        Me.Panel68.Location = New System.Drawing.Point(106, 463)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(48, 95)
        Me.Panel68.TabIndex = 0
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel59.Controls.Add(Me.Label54)
        Me.Panel59.Location = New System.Drawing.Point(106, 341)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(48, 122)
        Me.Panel59.TabIndex = 0
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel50.Controls.Add(Me.Label46)
        Me.Panel50.Location = New System.Drawing.Point(106, 280)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(48, 62)
        Me.Panel50.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(18, 11)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(11, 12)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "4"
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel41.Controls.Add(Me.Label38)
        Me.Panel41.Location = New System.Drawing.Point(106, 207)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(48, 73)
        Me.Panel41.TabIndex = 0
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel32.Controls.Add(Me.Label30)
        Me.Panel32.Location = New System.Drawing.Point(106, 152)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(48, 55)
        Me.Panel32.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label14)
        Me.Panel14.Location = New System.Drawing.Point(107, 41)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(48, 113)
        Me.Panel14.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Location = New System.Drawing.Point(107, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(48, 41)
        Me.Panel5.TabIndex = 0
        '
        'Panel157
        '
        Me.Panel157.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel157.Controls.Add(Me.opt保険優先公費16)
        Me.Panel157.Location = New System.Drawing.Point(-2, 1613)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(108, 56)
        Me.Panel157.TabIndex = 0
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel22.Controls.Add(Me.opt保険優先公費15)
        Me.Panel22.Location = New System.Drawing.Point(-3, 1461)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(108, 152)
        Me.Panel22.TabIndex = 0
        '
        'Panel148
        '
        Me.Panel148.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel148.Controls.Add(Me.opt保険優先公費14)
        Me.Panel148.Location = New System.Drawing.Point(-2, 1278)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(108, 183)
        Me.Panel148.TabIndex = 0
        '
        'Panel139
        '
        Me.Panel139.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel139.Controls.Add(Me.opt保険優先公費13)
        Me.Panel139.Location = New System.Drawing.Point(-2, 1171)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(108, 107)
        Me.Panel139.TabIndex = 0
        '
        'Panel130
        '
        Me.Panel130.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel130.Controls.Add(Me.opt保険優先公費12)
        Me.Panel130.Location = New System.Drawing.Point(-2, 1118)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(108, 56)
        Me.Panel130.TabIndex = 0
        '
        'Panel112
        '
        Me.Panel112.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel112.Controls.Add(Me.opt保険優先公費11)
        Me.Panel112.Location = New System.Drawing.Point(-1, 1031)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(108, 87)
        Me.Panel112.TabIndex = 0
        '
        'Panel103
        '
        Me.Panel103.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel103.Controls.Add(Me.opt保険優先公費10)
        Me.Panel103.Location = New System.Drawing.Point(-1, 891)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(108, 140)
        Me.Panel103.TabIndex = 0
        '
        'Panel94
        '
        Me.Panel94.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel94.Controls.Add(Me.opt保険優先公費9)
        Me.Panel94.Location = New System.Drawing.Point(-2, 773)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(108, 118)
        Me.Panel94.TabIndex = 0
        '
        'opt保険優先公費9
        '
        Me.opt保険優先公費9.AutoSize = True
        Me.opt保険優先公費9.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費9.Name = "opt保険優先公費9"
        Me.opt保険優先公費9.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費9.TabIndex = 0
        Me.opt保険優先公費9.TabStop = True
        Me.opt保険優先公費9.UseVisualStyleBackColor = True
        '
        'Panel85
        '
        Me.Panel85.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel85.Controls.Add(Me.opt保険優先公費8)
        Me.Panel85.Location = New System.Drawing.Point(-2, 672)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(108, 101)
        Me.Panel85.TabIndex = 0
        '
        'opt保険優先公費8
        '
        Me.opt保険優先公費8.AutoSize = True
        Me.opt保険優先公費8.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費8.Name = "opt保険優先公費8"
        Me.opt保険優先公費8.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費8.TabIndex = 0
        Me.opt保険優先公費8.TabStop = True
        Me.opt保険優先公費8.UseVisualStyleBackColor = True
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel76.Controls.Add(Me.opt保険優先公費7)
        Me.Panel76.Location = New System.Drawing.Point(-2, 558)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(108, 114)
        Me.Panel76.TabIndex = 0
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel67.Controls.Add(Me.opt保険優先公費6)
        Me.Panel67.Location = New System.Drawing.Point(-2, 463)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(108, 95)
        Me.Panel67.TabIndex = 0
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel58.Controls.Add(Me.opt保険優先公費5)
        Me.Panel58.Location = New System.Drawing.Point(-1, 341)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(108, 123)
        Me.Panel58.TabIndex = 0
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel49.Controls.Add(Me.opt保険優先公費4)
        Me.Panel49.Location = New System.Drawing.Point(-1, 281)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(108, 62)
        Me.Panel49.TabIndex = 0
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel40.Controls.Add(Me.opt保険優先公費3)
        Me.Panel40.Location = New System.Drawing.Point(-1, 207)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(108, 74)
        Me.Panel40.TabIndex = 0
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel31.Controls.Add(Me.opt保険優先公費2)
        Me.Panel31.Location = New System.Drawing.Point(-1, 152)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(108, 56)
        Me.Panel31.TabIndex = 0
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.opt保険優先公費1)
        Me.Panel13.Location = New System.Drawing.Point(0, 40)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(108, 113)
        Me.Panel13.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(108, 41)
        Me.Panel4.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(106, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "保険優先公費一覧"
        '
        '整理番号
        '
        Me.整理番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource1, "整理番号", True))
        Me.整理番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.整理番号.Location = New System.Drawing.Point(98, 17)
        Me.整理番号.Name = "整理番号"
        Me.整理番号.Size = New System.Drawing.Size(34, 20)
        Me.整理番号.TabIndex = 39
        '
        '公費給付BindingSource1
        '
        Me.公費給付BindingSource1.DataMember = "公費給付"
        Me.公費給付BindingSource1.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Purple
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(31, 112)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(266, 29)
        Me.Panel2.TabIndex = 41
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(51, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "氏名："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(28, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "実施年月："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "整理番号："
        '
        '実施年月
        '
        Me.実施年月.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource1, "実施年月", True))
        Me.実施年月.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.実施年月.Location = New System.Drawing.Point(98, 75)
        Me.実施年月.Name = "実施年月"
        Me.実施年月.Size = New System.Drawing.Size(65, 20)
        Me.実施年月.TabIndex = 38
        '
        'btnヘルプ
        '
        Me.btnヘルプ.Location = New System.Drawing.Point(1028, 65)
        Me.btnヘルプ.Name = "btnヘルプ"
        Me.btnヘルプ.Size = New System.Drawing.Size(61, 35)
        Me.btnヘルプ.TabIndex = 44
        Me.btnヘルプ.Text = "ヘルプ"
        Me.btnヘルプ.UseVisualStyleBackColor = True
        '
        'btn戻る
        '
        Me.btn戻る.Location = New System.Drawing.Point(961, 65)
        Me.btn戻る.Name = "btn戻る"
        Me.btn戻る.Size = New System.Drawing.Size(61, 35)
        Me.btn戻る.TabIndex = 45
        Me.btn戻る.Text = "戻る"
        Me.btn戻る.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(18, 146)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1071, 1751)
        Me.Panel1.TabIndex = 42
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(1085, 146)
        Me.VScrollBar1.Maximum = 1200
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(18, 650)
        Me.VScrollBar1.SmallChange = 10
        Me.VScrollBar1.TabIndex = 43
        '
        'btn生活保護対象者
        '
        Me.btn生活保護対象者.Location = New System.Drawing.Point(826, 65)
        Me.btn生活保護対象者.Name = "btn生活保護対象者"
        Me.btn生活保護対象者.Size = New System.Drawing.Size(129, 35)
        Me.btn生活保護対象者.TabIndex = 46
        Me.btn生活保護対象者.Text = "生活保護対象者"
        Me.btn生活保護対象者.UseVisualStyleBackColor = True
        '
        '公費給付BindingSource
        '
        Me.公費給付BindingSource.DataMember = "公費給付"
        '
        '公費給付TableAdapter
        '
        Me.公費給付TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.LoginTableAdapter = Nothing
        Me.TableAdapterManager.Switchboard_ItemsTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.ZIPJISTableAdapter = Nothing
        Me.TableAdapterManager.zstblDeleteOrderTableAdapter = Nothing
        Me.TableAdapterManager.zstblPreloadFormsTableAdapter = Nothing
        Me.TableAdapterManager.サービス提供事業者TableAdapter = Nothing
        Me.TableAdapterManager.サービス提供票11TableAdapter = Nothing
        Me.TableAdapterManager.サービス提供票OldTableAdapter = Nothing
        Me.TableAdapterManager.サービス提供票TableAdapter = Nothing
        Me.TableAdapterManager.データの競合TableAdapter = Nothing
        Me.TableAdapterManager.ヘルプTableAdapter = Nothing
        Me.TableAdapterManager.ヘルプ検索TableAdapter = Nothing
        Me.TableAdapterManager.メールアドレスTableAdapter = Nothing
        Me.TableAdapterManager.事業者登録TableAdapter = Nothing
        Me.TableAdapterManager.人名簿TableAdapter = Nothing
        Me.TableAdapterManager.介護サービスマスタTableAdapter = Nothing
        Me.TableAdapterManager.介護の種類OriginalTableAdapter = Nothing
        Me.TableAdapterManager.介護の種類TableAdapter = Nothing
        Me.TableAdapterManager.介護区分TableAdapter = Nothing
        Me.TableAdapterManager.介護報酬割引率TableAdapter = Nothing
        Me.TableAdapterManager.介護支援事業者TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費単位数サービスコードTableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書別紙情報TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護記録サブTableAdapter = Nothing
        Me.TableAdapterManager.介護記録マスタTableAdapter = Nothing
        Me.TableAdapterManager.公費給付TableAdapter = Me.公費給付TableAdapter
        Me.TableAdapterManager.共通項目TableAdapter = Nothing
        Me.TableAdapterManager.利用者負担段階区分TableAdapter = Nothing
        Me.TableAdapterManager.刻み数TableAdapter = Nothing
        Me.TableAdapterManager.区分支給限度基準額TableAdapter = Nothing
        Me.TableAdapterManager.基本情報TableAdapter = Nothing
        Me.TableAdapterManager.大正年号TableAdapter = Nothing
        Me.TableAdapterManager.実施年月TableAdapter = Nothing
        Me.TableAdapterManager.居住環境TableAdapter = Nothing
        Me.TableAdapterManager.帳票一覧1TableAdapter = Nothing
        Me.TableAdapterManager.帳票一覧TableAdapter = Nothing
        Me.TableAdapterManager.性別TableAdapter = Nothing
        Me.TableAdapterManager.明治年号TableAdapter = Nothing
        Me.TableAdapterManager.明細情報TableAdapter = Nothing
        Me.TableAdapterManager.昭和年号TableAdapter = Nothing
        Me.TableAdapterManager.時間帯TableAdapter = Nothing
        Me.TableAdapterManager.様式第一TableAdapter = Nothing
        Me.TableAdapterManager.様式第七TableAdapter = Nothing
        Me.TableAdapterManager.様式第七の二TableAdapter = Nothing
        Me.TableAdapterManager.様式第三TableAdapter = Nothing
        Me.TableAdapterManager.様式第九TableAdapter = Nothing
        Me.TableAdapterManager.様式第二TableAdapter = Nothing
        Me.TableAdapterManager.様式第五TableAdapter = Nothing
        Me.TableAdapterManager.様式第八TableAdapter = Nothing
        Me.TableAdapterManager.様式第六TableAdapter = Nothing
        Me.TableAdapterManager.様式第十TableAdapter = Nothing
        Me.TableAdapterManager.様式第四TableAdapter = Nothing
        Me.TableAdapterManager.特定入所者介護サービス費用情報TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費_特別療養費情報TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費1TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費情報TableAdapter = Nothing
        Me.TableAdapterManager.社会福祉法人軽減額情報TableAdapter = Nothing
        Me.TableAdapterManager.種類支給限度基準額TableAdapter = Nothing
        Me.TableAdapterManager.種類支給限度額TableAdapter = Nothing
        Me.TableAdapterManager.級地区分1TableAdapter = Nothing
        Me.TableAdapterManager.級地区分TableAdapter = Nothing
        Me.TableAdapterManager.級地区分別単位単価TableAdapter = Nothing
        Me.TableAdapterManager.緊急時施設療養情報TableAdapter = Nothing
        Me.TableAdapterManager.編集対象TableAdapter = Nothing
        Me.TableAdapterManager.自費支出記録TableAdapter = Nothing
        Me.TableAdapterManager.請求書TableAdapter = Nothing
        Me.TableAdapterManager.貼り付けエラーTableAdapter = Nothing
        Me.TableAdapterManager.郵便番号TableAdapter = Nothing
        Me.TableAdapterManager.集計情報TableAdapter = Nothing
        Me.TableAdapterManager.食事費用TableAdapter = Nothing
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label111)
        Me.Panel238.Location = New System.Drawing.Point(614, 109)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(475, 25)
        Me.Panel238.TabIndex = 293
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(12, 5)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(456, 13)
        Me.Label111.TabIndex = 0
        Me.Label111.Text = "記入要領、操作要領がわからないときは、「F1」キー又は「ヘルプ」ボタンを押して下さい。"
        '
        'Panel239
        '
        Me.Panel239.BackColor = System.Drawing.Color.Black
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Location = New System.Drawing.Point(618, 114)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(475, 25)
        Me.Panel239.TabIndex = 292
        '
        '保険優先公費一覧
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1121, 803)
        Me.Controls.Add(Me.Panel238)
        Me.Controls.Add(Me.Panel239)
        Me.Controls.Add(Me.氏名)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.整理番号)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.実施年月)
        Me.Controls.Add(Me.btnヘルプ)
        Me.Controls.Add(Me.btn戻る)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.btn生活保護対象者)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "保険優先公費一覧"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "保険優先公費一覧"
        Me.Panel165.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel156.ResumeLayout(False)
        Me.Panel147.ResumeLayout(False)
        Me.Panel138.ResumeLayout(False)
        Me.Panel120.ResumeLayout(False)
        Me.Panel111.ResumeLayout(False)
        Me.Panel102.ResumeLayout(False)
        Me.Panel93.ResumeLayout(False)
        Me.Panel84.ResumeLayout(False)
        Me.Panel75.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel164.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel155.ResumeLayout(False)
        Me.Panel146.ResumeLayout(False)
        Me.Panel137.ResumeLayout(False)
        Me.Panel119.ResumeLayout(False)
        Me.Panel110.ResumeLayout(False)
        Me.Panel101.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel83.ResumeLayout(False)
        Me.Panel74.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel163.ResumeLayout(False)
        Me.Panel163.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        Me.Panel145.ResumeLayout(False)
        Me.Panel145.PerformLayout()
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout()
        Me.Panel118.ResumeLayout(False)
        Me.Panel118.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel100.ResumeLayout(False)
        Me.Panel100.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel91.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel144.ResumeLayout(False)
        Me.Panel135.ResumeLayout(False)
        Me.Panel135.PerformLayout()
        Me.Panel117.ResumeLayout(False)
        Me.Panel108.ResumeLayout(False)
        Me.Panel108.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel143.PerformLayout()
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Panel116.ResumeLayout(False)
        Me.Panel116.PerformLayout()
        Me.Panel107.ResumeLayout(False)
        Me.Panel107.PerformLayout()
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel160.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel151.ResumeLayout(False)
        Me.Panel142.ResumeLayout(False)
        Me.Panel133.ResumeLayout(False)
        Me.Panel115.ResumeLayout(False)
        Me.Panel106.ResumeLayout(False)
        Me.Panel97.ResumeLayout(False)
        Me.Panel88.ResumeLayout(False)
        Me.Panel79.ResumeLayout(False)
        Me.Panel70.ResumeLayout(False)
        Me.Panel61.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel150.ResumeLayout(False)
        Me.Panel141.ResumeLayout(False)
        Me.Panel132.ResumeLayout(False)
        Me.Panel114.ResumeLayout(False)
        Me.Panel105.ResumeLayout(False)
        Me.Panel96.ResumeLayout(False)
        Me.Panel87.ResumeLayout(False)
        Me.Panel78.ResumeLayout(False)
        Me.Panel69.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel158.ResumeLayout(False)
        Me.Panel158.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Panel113.ResumeLayout(False)
        Me.Panel113.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel148.ResumeLayout(False)
        Me.Panel148.PerformLayout()
        Me.Panel139.ResumeLayout(False)
        Me.Panel139.PerformLayout()
        Me.Panel130.ResumeLayout(False)
        Me.Panel130.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.公費給付BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.公費給付BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
