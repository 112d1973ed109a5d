Partial Class 利用者登録
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.txt公費3受給者番号.Location = New System.Drawing.Point(132, 27)
        Me.txt公費3受給者番号.Name = "txt公費3受給者番号"
        Me.txt公費3受給者番号.Size = New System.Drawing.Size(90, 19)
        Me.txt公費3受給者番号.TabIndex = 29
        '
        'txt公費日数の割合3
        '
        Me.txt公費日数の割合3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費日数の割合3.Location = New System.Drawing.Point(374, 26)
        Me.txt公費日数の割合3.Name = "txt公費日数の割合3"
        Me.txt公費日数の割合3.Size = New System.Drawing.Size(35, 19)
        Me.txt公費日数の割合3.TabIndex = 31
        Me.txt公費日数の割合3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt公費3負担者番号
        '
        Me.txt公費3負担者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費3負担者番号.Location = New System.Drawing.Point(132, 5)
        Me.txt公費3負担者番号.Name = "txt公費3負担者番号"
        Me.txt公費3負担者番号.Size = New System.Drawing.Size(90, 19)
        Me.txt公費3負担者番号.TabIndex = 28
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Blue
        Me.Label76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(239, 8)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(83, 14)
        Me.Label76.TabIndex = 1
        Me.Label76.Text = " 公費3給付率："
        '
        'txt公費3給付率
        '
        Me.txt公費3給付率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "公費給付率3", True))
        Me.txt公費3給付率.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費3給付率.Location = New System.Drawing.Point(375, 5)
        Me.txt公費3給付率.Name = "txt公費3給付率"
        Me.txt公費3給付率.Size = New System.Drawing.Size(35, 19)
        Me.txt公費3給付率.TabIndex = 30
        Me.txt公費3給付率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '公費給付BindingSource
        '
        Me.公費給付BindingSource.DataMember = "公費給付"
        Me.公費給付BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.lbl公費2食事提供請求額)
        Me.Panel32.Controls.Add(Me.lbl公費2対象食事提供延べ日数)
        Me.Panel32.Controls.Add(Me.txt公費2対象食事提供延べ日数)
        Me.Panel32.Controls.Add(Me.txt公費2食事提供請求額)
        Me.Panel32.Controls.Add(Me.opt特定疾患22)
        Me.Panel32.Controls.Add(Me.opt特定疾患21)
        Me.Panel32.Controls.Add(Me.Label75)
        Me.Panel32.Controls.Add(Me.Label68)
        Me.Panel32.Controls.Add(Me.txt公費2受給者番号)
        Me.Panel32.Controls.Add(Me.txt公費日数の割合2)
        Me.Panel32.Controls.Add(Me.txt公費2負担者番号)
        Me.Panel32.Controls.Add(Me.txt公費2給付率)
        Me.Panel32.Controls.Add(Me.Label74)
        Me.Panel32.Location = New System.Drawing.Point(13, 173)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(425, 100)
        Me.Panel32.TabIndex = 0
        '
        'lbl公費2食事提供請求額
        '
        Me.lbl公費2食事提供請求額.AutoSize = True
        Me.lbl公費2食事提供請求額.BackColor = System.Drawing.Color.Blue
        Me.lbl公費2食事提供請求額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl公費2食事提供請求額.ForeColor = System.Drawing.Color.White
        Me.lbl公費2食事提供請求額.Location = New System.Drawing.Point(236, 52)
        Me.lbl公費2食事提供請求額.Name = "lbl公費2食事提供請求額"
        Me.lbl公費2食事提供請求額.Size = New System.Drawing.Size(131, 14)
        Me.lbl公費2食事提供請求額.TabIndex = 39
        Me.lbl公費2食事提供請求額.Text = " 公費2食事提供請求額："
        '
        'lbl公費2対象食事提供延べ日数
        '
        Me.lbl公費2対象食事提供延べ日数.AutoSize = True
        Me.lbl公費2対象食事提供延べ日数.BackColor = System.Drawing.Color.Blue
        Me.lbl公費2対象食事提供延べ日数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl公費2対象食事提供延べ日数.ForeColor = System.Drawing.Color.White
        Me.lbl公費2対象食事提供延べ日数.Location = New System.Drawing.Point(14, 52)
        Me.lbl公費2対象食事提供延べ日数.Name = "lbl公費2対象食事提供延べ日数"
        Me.lbl公費2対象食事提供延べ日数.Size = New System.Drawing.Size(165, 14)
        Me.lbl公費2対象食事提供延べ日数.TabIndex = 38
        Me.lbl公費2対象食事提供延べ日数.Text = " 公費2対象食事提供延べ日数："
        '
        'txt公費2対象食事提供延べ日数
        '
        Me.txt公費2対象食事提供延べ日数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費2対象食事提供延べ日数.Location = New System.Drawing.Point(189, 50)
        Me.txt公費2対象食事提供延べ日数.Name = "txt公費2対象食事提供延べ日数"
        Me.txt公費2対象食事提供延べ日数.Size = New System.Drawing.Size(32, 19)
        Me.txt公費2対象食事提供延べ日数.TabIndex = 40
        '
        'txt公費2食事提供請求額
        '
        Me.txt公費2食事提供請求額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費2食事提供請求額.Location = New System.Drawing.Point(372, 49)
        Me.txt公費2食事提供請求額.Name = "txt公費2食事提供請求額"
        Me.txt公費2食事提供請求額.Size = New System.Drawing.Size(36, 19)
        Me.txt公費2食事提供請求額.TabIndex = 41
        Me.txt公費2食事提供請求額.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'opt特定疾患22
        '
        Me.opt特定疾患22.AutoSize = True
        Me.opt特定疾患22.ForeColor = System.Drawing.Color.White
        Me.opt特定疾患22.Location = New System.Drawing.Point(191, 73)
        Me.opt特定疾患22.Name = "opt特定疾患22"
        Me.opt特定疾患22.Size = New System.Drawing.Size(14, 13)
        Me.opt特定疾患22.TabIndex = 29
        Me.opt特定疾患22.TabStop = True
        Me.opt特定疾患22.UseVisualStyleBackColor = True
        '
        'opt特定疾患21
        '
        Me.opt特定疾患21.AutoSize = True
        Me.opt特定疾患21.ForeColor = System.Drawing.Color.White
        Me.opt特定疾患21.Location = New System.Drawing.Point(79, 73)
        Me.opt特定疾患21.Name = "opt特定疾患21"
        Me.opt特定疾患21.Size = New System.Drawing.Size(14, 13)
        Me.opt特定疾患21.TabIndex = 28
        Me.opt特定疾患21.TabStop = True
        Me.opt特定疾患21.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Blue
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(235, 31)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(105, 14)
        Me.Label75.TabIndex = 1
        Me.Label75.Text = " 公費日数の割合2："
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Blue
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(15, 29)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(107, 14)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = " 公費2受給者番号："
        '
        'txt公費2受給者番号
        '
        Me.txt公費2受給者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費2受給者番号.Location = New System.Drawing.Point(132, 26)
        Me.txt公費2受給者番号.Name = "txt公費2受給者番号"
        Me.txt公費2受給者番号.Size = New System.Drawing.Size(90, 19)
        Me.txt公費2受給者番号.TabIndex = 25
        '
        'txt公費日数の割合2
        '
        Me.txt公費日数の割合2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費日数の割合2.Location = New System.Drawing.Point(373, 26)
        Me.txt公費日数の割合2.Name = "txt公費日数の割合2"
        Me.txt公費日数の割合2.Size = New System.Drawing.Size(35, 19)
        Me.txt公費日数の割合2.TabIndex = 27
        Me.txt公費日数の割合2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt公費2負担者番号
        '
        Me.txt公費2負担者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費2負担者番号.Location = New System.Drawing.Point(132, 4)
        Me.txt公費2負担者番号.Name = "txt公費2負担者番号"
        Me.txt公費2負担者番号.Size = New System.Drawing.Size(90, 19)
        Me.txt公費2負担者番号.TabIndex = 24
        '
        'txt公費2給付率
        '
        Me.txt公費2給付率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "公費給付率2", True))
        Me.txt公費2給付率.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費2給付率.Location = New System.Drawing.Point(373, 4)
        Me.txt公費2給付率.Name = "txt公費2給付率"
        Me.txt公費2給付率.Size = New System.Drawing.Size(35, 19)
        Me.txt公費2給付率.TabIndex = 26
        Me.txt公費2給付率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Blue
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(235, 7)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(83, 14)
        Me.Label74.TabIndex = 1
        Me.Label74.Text = " 公費2給付率："
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.lbl公費1食事提供請求額)
        Me.Panel15.Controls.Add(Me.lbl公費1対象食事提供延べ日数)
        Me.Panel15.Controls.Add(Me.txt公費1対象食事提供延べ日数)
        Me.Panel15.Controls.Add(Me.txt公費1食事提供請求額)
        Me.Panel15.Controls.Add(Me.opt特定疾患12)
        Me.Panel15.Controls.Add(Me.opt特定疾患11)
        Me.Panel15.Controls.Add(Me.Label73)
        Me.Panel15.Controls.Add(Me.lbl公費受給者番号)
        Me.Panel15.Controls.Add(Me.txt公費1受給者番号)
        Me.Panel15.Controls.Add(Me.txt公費日数の割合1)
        Me.Panel15.Controls.Add(Me.txt公費1給付率)
        Me.Panel15.Controls.Add(Me.Label72)
        Me.Panel15.Controls.Add(Me.txt公費1負担者番号)
        Me.Panel15.Location = New System.Drawing.Point(13, 73)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(425, 100)
        Me.Panel15.TabIndex = 0
        '
        'lbl公費1食事提供請求額
        '
        Me.lbl公費1食事提供請求額.AutoSize = True
        Me.lbl公費1食事提供請求額.BackColor = System.Drawing.Color.Blue
        Me.lbl公費1食事提供請求額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl公費1食事提供請求額.ForeColor = System.Drawing.Color.White
        Me.lbl公費1食事提供請求額.Location = New System.Drawing.Point(236, 57)
        Me.lbl公費1食事提供請求額.Name = "lbl公費1食事提供請求額"
        Me.lbl公費1食事提供請求額.Size = New System.Drawing.Size(131, 14)
        Me.lbl公費1食事提供請求額.TabIndex = 39
        Me.lbl公費1食事提供請求額.Text = " 公費1食事提供請求額："
        '
        'lbl公費1対象食事提供延べ日数
        '
        Me.lbl公費1対象食事提供延べ日数.AutoSize = True
        Me.lbl公費1対象食事提供延べ日数.BackColor = System.Drawing.Color.Blue
        Me.lbl公費1対象食事提供延べ日数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl公費1対象食事提供延べ日数.ForeColor = System.Drawing.Color.White
        Me.lbl公費1対象食事提供延べ日数.Location = New System.Drawing.Point(14, 57)
        Me.lbl公費1対象食事提供延べ日数.Name = "lbl公費1対象食事提供延べ日数"
        Me.lbl公費1対象食事提供延べ日数.Size = New System.Drawing.Size(165, 14)
        Me.lbl公費1対象食事提供延べ日数.TabIndex = 38
        Me.lbl公費1対象食事提供延べ日数.Text = " 公費1対象食事提供延べ日数："
        '
        'txt公費1対象食事提供延べ日数
        '
        Me.txt公費1対象食事提供延べ日数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費1対象食事提供延べ日数.Location = New System.Drawing.Point(189, 55)
        Me.txt公費1対象食事提供延べ日数.Name = "txt公費1対象食事提供延べ日数"
        Me.txt公費1対象食事提供延べ日数.Size = New System.Drawing.Size(32, 19)
        Me.txt公費1対象食事提供延べ日数.TabIndex = 40
        '
        'txt公費1食事提供請求額
        '
        Me.txt公費1食事提供請求額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費1食事提供請求額.Location = New System.Drawing.Point(372, 54)
        Me.txt公費1食事提供請求額.Name = "txt公費1食事提供請求額"
        Me.txt公費1食事提供請求額.Size = New System.Drawing.Size(36, 19)
        Me.txt公費1食事提供請求額.TabIndex = 41
        Me.txt公費1食事提供請求額.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'opt特定疾患12
        '
        Me.opt特定疾患12.AutoSize = True
        Me.opt特定疾患12.ForeColor = System.Drawing.Color.White
        Me.opt特定疾患12.Location = New System.Drawing.Point(192, 78)
        Me.opt特定疾患12.Name = "opt特定疾患12"
        Me.opt特定疾患12.Size = New System.Drawing.Size(14, 13)
        Me.opt特定疾患12.TabIndex = 25
        Me.opt特定疾患12.TabStop = True
        Me.opt特定疾患12.UseVisualStyleBackColor = True
        '
        'opt特定疾患11
        '
        Me.opt特定疾患11.AutoSize = True
        Me.opt特定疾患11.ForeColor = System.Drawing.Color.White
        Me.opt特定疾患11.Location = New System.Drawing.Point(79, 78)
        Me.opt特定疾患11.Name = "opt特定疾患11"
        Me.opt特定疾患11.Size = New System.Drawing.Size(14, 13)
        Me.opt特定疾患11.TabIndex = 24
        Me.opt特定疾患11.TabStop = True
        Me.opt特定疾患11.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Blue
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(236, 36)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(105, 14)
        Me.Label73.TabIndex = 1
        Me.Label73.Text = " 公費日数の割合1："
        '
        'lbl公費受給者番号
        '
        Me.lbl公費受給者番号.AutoSize = True
        Me.lbl公費受給者番号.BackColor = System.Drawing.Color.Blue
        Me.lbl公費受給者番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl公費受給者番号.ForeColor = System.Drawing.Color.White
        Me.lbl公費受給者番号.Location = New System.Drawing.Point(15, 34)
        Me.lbl公費受給者番号.Name = "lbl公費受給者番号"
        Me.lbl公費受給者番号.Size = New System.Drawing.Size(107, 14)
        Me.lbl公費受給者番号.TabIndex = 1
        Me.lbl公費受給者番号.Text = " 公費1受給者番号："
        '
        'txt公費1受給者番号
        '
        Me.txt公費1受給者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費1受給者番号.Location = New System.Drawing.Point(132, 31)
        Me.txt公費1受給者番号.Name = "txt公費1受給者番号"
        Me.txt公費1受給者番号.Size = New System.Drawing.Size(90, 19)
        Me.txt公費1受給者番号.TabIndex = 21
        '
        'txt公費日数の割合1
        '
        Me.txt公費日数の割合1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費日数の割合1.Location = New System.Drawing.Point(374, 31)
        Me.txt公費日数の割合1.Name = "txt公費日数の割合1"
        Me.txt公費日数の割合1.Size = New System.Drawing.Size(35, 19)
        Me.txt公費日数の割合1.TabIndex = 23
        Me.txt公費日数の割合1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt公費1給付率
        '
        Me.txt公費1給付率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.公費給付BindingSource, "公費給付率1", True))
        Me.txt公費1給付率.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費1給付率.Location = New System.Drawing.Point(374, 8)
        Me.txt公費1給付率.Name = "txt公費1給付率"
        Me.txt公費1給付率.Size = New System.Drawing.Size(35, 19)
        Me.txt公費1給付率.TabIndex = 22
        Me.txt公費1給付率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Blue
        Me.Label72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(235, 11)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(83, 14)
        Me.Label72.TabIndex = 1
        Me.Label72.Text = " 公費1給付率："
        '
        'txt公費1負担者番号
        '
        Me.txt公費1負担者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費1負担者番号.Location = New System.Drawing.Point(132, 8)
        Me.txt公費1負担者番号.Name = "txt公費1負担者番号"
        Me.txt公費1負担者番号.Size = New System.Drawing.Size(90, 19)
        Me.txt公費1負担者番号.TabIndex = 20
        '
        'pnl公費給付
        '
        Me.pnl公費給付.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnl公費給付.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl公費給付.Controls.Add(Me.opt公費給付無)
        Me.pnl公費給付.Controls.Add(Me.opt公費給付有)
        Me.pnl公費給付.Location = New System.Drawing.Point(13, 11)
        Me.pnl公費給付.Name = "pnl公費給付"
        Me.pnl公費給付.Size = New System.Drawing.Size(425, 56)
        Me.pnl公費給付.TabIndex = 0
        '
        'opt公費給付無
        '
        Me.opt公費給付無.AutoSize = True
        Me.opt公費給付無.ForeColor = System.Drawing.Color.White
        Me.opt公費給付無.Location = New System.Drawing.Point(268, 23)
        Me.opt公費給付無.Name = "opt公費給付無"
        Me.opt公費給付無.Size = New System.Drawing.Size(35, 16)
        Me.opt公費給付無.TabIndex = 32
        Me.opt公費給付無.TabStop = True
        Me.opt公費給付無.Text = "無"
        Me.opt公費給付無.UseVisualStyleBackColor = True
        '
        'opt公費給付有
        '
        Me.opt公費給付有.AutoSize = True
        Me.opt公費給付有.ForeColor = System.Drawing.Color.White
        Me.opt公費給付有.Location = New System.Drawing.Point(125, 23)
        Me.opt公費給付有.Name = "opt公費給付有"
        Me.opt公費給付有.Size = New System.Drawing.Size(35, 16)
        Me.opt公費給付有.TabIndex = 32
        Me.opt公費給付有.TabStop = True
        Me.opt公費給付有.Text = "有"
        Me.opt公費給付有.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.btn郵便番号住所変換0)
        Me.Panel9.Controls.Add(Me.利用者連絡先FAX)
        Me.Panel9.Controls.Add(Me.利用者連絡先TEL)
        Me.Panel9.Controls.Add(Me.利用者郵便番号)
        Me.Panel9.Controls.Add(Me.cbo性別)
        Me.Panel9.Controls.Add(Me.cbo介護区分)
        Me.Panel9.Controls.Add(Me.cbo認定2)
        Me.Panel9.Controls.Add(Me.cbo認定1)
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Controls.Add(Me.lbl年齢)
        Me.Panel9.Controls.Add(Me.Label28)
        Me.Panel9.Controls.Add(Me.cbo変更後介護区分)
        Me.Panel9.Controls.Add(Me.cbo介護の種類)
        Me.Panel9.Controls.Add(Me.Label30)
        Me.Panel9.Controls.Add(Me.Label27)
        Me.Panel9.Controls.Add(Me.txt保険給付率)
        Me.Panel9.Controls.Add(Me.txt認定有効期間終了)
        Me.Panel9.Controls.Add(Me.txt前月までの短期入所利用日数)
        Me.Panel9.Controls.Add(Me.txt認定有効期間開始)
        Me.Panel9.Controls.Add(Me.txt介護区分変更日)
        Me.Panel9.Controls.Add(Me.利用者住所)
        Me.Panel9.Controls.Add(Me.txt生年月日)
        Me.Panel9.Controls.Add(Me.Label26)
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Controls.Add(Me.Label25)
        Me.Panel9.Controls.Add(Me.Label18)
        Me.Panel9.Controls.Add(Me.Label24)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.Label20)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.Label6)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.Label15)
        Me.Panel9.Location = New System.Drawing.Point(22, 14)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(443, 391)
        Me.Panel9.TabIndex = 0
        '
        'btn郵便番号住所変換0
        '
        Me.btn郵便番号住所変換0.BackColor = System.Drawing.Color.Blue
        Me.btn郵便番号住所変換0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn郵便番号住所変換0.ForeColor = System.Drawing.Color.White
        Me.btn郵便番号住所変換0.Location = New System.Drawing.Point(180, 105)
        Me.btn郵便番号住所変換0.Name = "btn郵便番号住所変換0"
        Me.btn郵便番号住所変換0.Size = New System.Drawing.Size(103, 24)
        Me.btn郵便番号住所変換0.TabIndex = 9
        Me.btn郵便番号住所変換0.Text = "〒 ⇒ 住所変換"
        Me.ToolTip1.SetToolTip(Me.btn郵便番号住所変換0, "〒番号入力後、このボタンを押すと住所(都道府県名無、町名まで)が自動入力されます。")
        Me.btn郵便番号住所変換0.UseVisualStyleBackColor = False
        '
        '利用者連絡先FAX
        '
        Me.利用者連絡先FAX.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "連絡先FAX", True))
        Me.利用者連絡先FAX.Location = New System.Drawing.Point(301, 170)
        Me.利用者連絡先FAX.Mask = "99900-9990-0000"
        Me.利用者連絡先FAX.Name = "利用者連絡先FAX"
        Me.利用者連絡先FAX.Size = New System.Drawing.Size(109, 19)
        Me.利用者連絡先FAX.TabIndex = 10
        '
        '利用者連絡先TEL
        '
        Me.利用者連絡先TEL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "連絡先TEL", True))
        Me.利用者連絡先TEL.Location = New System.Drawing.Point(93, 170)
        Me.利用者連絡先TEL.Mask = "99900-9990-0000"
        Me.利用者連絡先TEL.Name = "利用者連絡先TEL"
        Me.利用者連絡先TEL.Size = New System.Drawing.Size(109, 19)
        Me.利用者連絡先TEL.TabIndex = 8
        '
        '利用者郵便番号
        '
        Me.利用者郵便番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "郵便番号", True))
        Me.利用者郵便番号.Location = New System.Drawing.Point(94, 110)
        Me.利用者郵便番号.Mask = "000-0000"
        Me.利用者郵便番号.Name = "利用者郵便番号"
        Me.利用者郵便番号.Size = New System.Drawing.Size(70, 19)
        Me.利用者郵便番号.TabIndex = 8
        '
        'cbo性別
        '
        Me.cbo性別.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "性別", True))
        Me.cbo性別.FormattingEnabled = True
        Me.cbo性別.Items.AddRange(New Object() {"男", "女"})
        Me.cbo性別.Location = New System.Drawing.Point(299, 72)
        Me.cbo性別.Name = "cbo性別"
        Me.cbo性別.Size = New System.Drawing.Size(48, 20)
        Me.cbo性別.TabIndex = 7
        '
        'cbo介護区分
        '
        Me.cbo介護区分.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "介護区分", True))
        Me.cbo介護区分.FormattingEnabled = True
        Me.cbo介護区分.Location = New System.Drawing.Point(201, 201)
        Me.cbo介護区分.Name = "cbo介護区分"
        Me.cbo介護区分.Size = New System.Drawing.Size(79, 20)
        Me.cbo介護区分.TabIndex = 11
        '
        'cbo認定2
        '
        Me.cbo認定2.FormattingEnabled = True
        Me.cbo認定2.Items.AddRange(New Object() {"申請中", "認定済"})
        Me.cbo認定2.Location = New System.Drawing.Point(280, 230)
        Me.cbo認定2.Name = "cbo認定2"
        Me.cbo認定2.Size = New System.Drawing.Size(67, 20)
        Me.cbo認定2.TabIndex = 14
        '
        'cbo認定1
        '
        Me.cbo認定1.FormattingEnabled = True
        Me.cbo認定1.Items.AddRange(New Object() {"申請中", "認定済"})
        Me.cbo認定1.Location = New System.Drawing.Point(280, 200)
        Me.cbo認定1.Name = "cbo認定1"
        Me.cbo認定1.Size = New System.Drawing.Size(67, 20)
        Me.cbo認定1.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(172, 141)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 13)
        Me.Label9.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(174, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 13)
        Me.Label7.TabIndex = 3
        '
        'lbl年齢
        '
        Me.lbl年齢.AutoSize = True
        Me.lbl年齢.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年齢.ForeColor = System.Drawing.Color.Blue
        Me.lbl年齢.Location = New System.Drawing.Point(172, 74)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(0, 13)
        Me.lbl年齢.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(259, 338)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "日"
        '
        'cbo変更後介護区分
        '
        Me.cbo変更後介護区分.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "変更後介護区分", True))
        Me.cbo変更後介護区分.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo変更後介護区分.FormattingEnabled = True
        Me.cbo変更後介護区分.Location = New System.Drawing.Point(201, 229)
        Me.cbo変更後介護区分.Name = "cbo変更後介護区分"
        Me.cbo変更後介護区分.Size = New System.Drawing.Size(79, 21)
        Me.cbo変更後介護区分.TabIndex = 13
        '
        'cbo介護の種類
        '
        Me.cbo介護の種類.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo介護の種類.FormattingEnabled = True
        Me.cbo介護の種類.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbo介護の種類.Location = New System.Drawing.Point(89, 41)
        Me.cbo介護の種類.Name = "cbo介護の種類"
        Me.cbo介護の種類.Size = New System.Drawing.Size(325, 21)
        Me.cbo介護の種類.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Blue
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(12, 45)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 14)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "介護の種類："
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(258, 312)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "％"
        '
        'txt保険給付率
        '
        Me.txt保険給付率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "保険給付率", True))
        Me.txt保険給付率.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt保険給付率.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt保険給付率.Location = New System.Drawing.Point(202, 308)
        Me.txt保険給付率.Name = "txt保険給付率"
        Me.txt保険給付率.Size = New System.Drawing.Size(50, 20)
        Me.txt保険給付率.TabIndex = 18
        Me.txt保険給付率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt認定有効期間終了
        '
        Me.txt認定有効期間終了.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "認定有効期間終了", True))
        Me.txt認定有効期間終了.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認定有効期間終了.Location = New System.Drawing.Point(305, 284)
        Me.txt認定有効期間終了.Name = "txt認定有効期間終了"
        Me.txt認定有効期間終了.Size = New System.Drawing.Size(74, 20)
        Me.txt認定有効期間終了.TabIndex = 17
        Me.txt認定有効期間終了.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt前月までの短期入所利用日数
        '
        Me.txt前月までの短期入所利用日数.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "前月までの短期入所利用日数", True))
        Me.txt前月までの短期入所利用日数.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt前月までの短期入所利用日数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt前月までの短期入所利用日数.Location = New System.Drawing.Point(201, 335)
        Me.txt前月までの短期入所利用日数.Name = "txt前月までの短期入所利用日数"
        Me.txt前月までの短期入所利用日数.Size = New System.Drawing.Size(51, 20)
        Me.txt前月までの短期入所利用日数.TabIndex = 19
        Me.txt前月までの短期入所利用日数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt認定有効期間開始
        '
        Me.txt認定有効期間開始.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "認定有効期間開始", True))
        Me.txt認定有効期間開始.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt認定有効期間開始.Location = New System.Drawing.Point(202, 284)
        Me.txt認定有効期間開始.Name = "txt認定有効期間開始"
        Me.txt認定有効期間開始.Size = New System.Drawing.Size(74, 20)
        Me.txt認定有効期間開始.TabIndex = 16
        Me.txt認定有効期間開始.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt介護区分変更日
        '
        Me.txt介護区分変更日.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "介護区分変更日", True))
        Me.txt介護区分変更日.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt介護区分変更日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt介護区分変更日.Location = New System.Drawing.Point(201, 257)
        Me.txt介護区分変更日.Name = "txt介護区分変更日"
        Me.txt介護区分変更日.Size = New System.Drawing.Size(75, 20)
        Me.txt介護区分変更日.TabIndex = 15
        Me.txt介護区分変更日.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '利用者住所
        '
        Me.利用者住所.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "住所", True))
        Me.利用者住所.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.利用者住所.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.利用者住所.Location = New System.Drawing.Point(90, 139)
        Me.利用者住所.Name = "利用者住所"
        Me.利用者住所.Size = New System.Drawing.Size(324, 20)
        Me.利用者住所.TabIndex = 9
        '
        'txt生年月日
        '
        Me.txt生年月日.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "生年月日", True))
        Me.txt生年月日.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生年月日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt生年月日.Location = New System.Drawing.Point(90, 72)
        Me.txt生年月日.Name = "txt生年月日"
        Me.txt生年月日.Size = New System.Drawing.Size(75, 20)
        Me.txt生年月日.TabIndex = 6
        Me.txt生年月日.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txt生年月日, "表示される生年月日支援ダイアログから元号、年、月、日を選択し「OK」ボタンを押すと生年月日が自動入力されます。")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Blue
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(113, 311)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 14)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "保険給付率："
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Blue
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(89, 235)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(97, 14)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "変更後介護区分："
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(282, 288)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "～"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Blue
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(24, 338)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(162, 14)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "前月までの短期入所利用日数："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Blue
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(99, 287)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 14)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "認定有効期間："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Blue
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(125, 204)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 14)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "介護区分："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(43, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 14)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "住所："
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Blue
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(89, 260)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 14)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "介護区分変更日："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Blue
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(218, 172)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 14)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "連絡先 FAX："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Blue
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(55, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 14)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "〒："
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Blue
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(15, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 14)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "連絡先 ☎："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Blue
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(251, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 14)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "性別："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Blue
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(20, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 14)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "生年月日："
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.lbl入所前の状況)
        Me.TabPage3.Controls.Add(Me.pnl入所前の状況)
        Me.TabPage3.Controls.Add(Me.lbl入所期間)
        Me.TabPage3.Controls.Add(Me.Panel24)
        Me.TabPage3.Controls.Add(Me.pnl入所期間)
        Me.TabPage3.Controls.Add(Me.Panel23)
        Me.TabPage3.Controls.Add(Me.lbl社会福祉法人等による軽減)
        Me.TabPage3.Controls.Add(Me.pnl社会福祉法人等による軽減)
        Me.TabPage3.Controls.Add(Me.lbl退所後の状況)
        Me.TabPage3.Controls.Add(Me.lbl中止理由)
        Me.TabPage3.Controls.Add(Me.lbl受給期間)
        Me.TabPage3.Controls.Add(Me.pnl退所後の状況)
        Me.TabPage3.Controls.Add(Me.pnl中止理由)
        Me.TabPage3.Controls.Add(Me.pnl受給期間)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(938, 524)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = " 受給期間／入退所日等"
        '
        'lbl入所前の状況
        '
        Me.lbl入所前の状況.BackColor = System.Drawing.Color.Blue
        Me.lbl入所前の状況.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入所前の状況.ForeColor = System.Drawing.Color.White
        Me.lbl入所前の状況.Location = New System.Drawing.Point(50, 137)
        Me.lbl入所前の状況.Name = "lbl入所前の状況"
        Me.lbl入所前の状況.Size = New System.Drawing.Size(111, 15)
        Me.lbl入所前の状況.TabIndex = 8
        Me.lbl入所前の状況.Text = "　入所(院)前の状況"
        '
        'pnl入所前の状況
        '
        Me.pnl入所前の状況.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pnl入所前の状況.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl入所前の状況.Controls.Add(Me.rdo認知症対応型共同生活介護)
        Me.pnl入所前の状況.Controls.Add(Me.rdo介護療養型医療施設)
        Me.pnl入所前の状況.Controls.Add(Me.rdo介護老人保健施設)
        Me.pnl入所前の状況.Controls.Add(Me.rdo介護老人福祉施設)
        Me.pnl入所前の状況.Controls.Add(Me.rdo医療機関)
        Me.pnl入所前の状況.Controls.Add(Me.rdoその他)
        Me.pnl入所前の状況.Controls.Add(Me.rdo特定施設入居者生活介護)
        Me.pnl入所前の状況.Controls.Add(Me.rdo居宅)
        Me.pnl入所前の状況.Location = New System.Drawing.Point(39, 144)
        Me.pnl入所前の状況.Name = "pnl入所前の状況"
        Me.pnl入所前の状況.Size = New System.Drawing.Size(847, 78)
        Me.pnl入所前の状況.TabIndex = 7
        '
        'rdo認知症対応型共同生活介護
        '
        Me.rdo認知症対応型共同生活介護.AutoSize = True
        Me.rdo認知症対応型共同生活介護.ForeColor = System.Drawing.Color.Black
        Me.rdo認知症対応型共同生活介護.Location = New System.Drawing.Point(632, 19)
        Me.rdo認知症対応型共同生活介護.Name = "rdo認知症対応型共同生活介護"
        Me.rdo認知症対応型共同生活介護.Size = New System.Drawing.Size(167, 16)
        Me.rdo認知症対応型共同生活介護.TabIndex = 0
        Me.rdo認知症対応型共同生活介護.TabStop = True
        Me.rdo認知症対応型共同生活介護.Text = "認知症対応型共同生活介護"
        Me.rdo認知症対応型共同生活介護.UseVisualStyleBackColor = True
        '
        'rdo介護療養型医療施設
        '
        Me.rdo介護療養型医療施設.AutoSize = True
        Me.rdo介護療養型医療施設.ForeColor = System.Drawing.Color.Black
        Me.rdo介護療養型医療施設.Location = New System.Drawing.Point(475, 19)
        Me.rdo介護療養型医療施設.Name = "rdo介護療養型医療施設"
        Me.rdo介護療養型医療施設.Size = New System.Drawing.Size(131, 16)
        Me.rdo介護療養型医療施設.TabIndex = 0
        Me.rdo介護療養型医療施設.TabStop = True
        Me.rdo介護療養型医療施設.Text = "介護療養型医療施設"
        Me.rdo介護療養型医療施設.UseVisualStyleBackColor = True
        '
        'rdo介護老人保健施設
        '
        Me.rdo介護老人保健施設.AutoSize = True
        Me.rdo介護老人保健施設.ForeColor = System.Drawing.Color.Black
        Me.rdo介護老人保健施設.Location = New System.Drawing.Point(332, 19)
        Me.rdo介護老人保健施設.Name = "rdo介護老人保健施設"
        Me.rdo介護老人保健施設.Size = New System.Drawing.Size(119, 16)
        Me.rdo介護老人保健施設.TabIndex = 0
        Me.rdo介護老人保健施設.TabStop = True
        Me.rdo介護老人保健施設.Text = "介護老人保健施設"
        Me.rdo介護老人保健施設.UseVisualStyleBackColor = True
        '
        'rdo介護老人福祉施設
        '
        Me.rdo介護老人福祉施設.AutoSize = True
        Me.rdo介護老人福祉施設.ForeColor = System.Drawing.Color.Black
        Me.rdo介護老人福祉施設.Location = New System.Drawing.Point(199, 19)
        Me.rdo介護老人福祉施設.Name = "rdo介護老人福祉施設"
        Me.rdo介護老人福祉施設.Size = New System.Drawing.Size(119, 16)
        Me.rdo介護老人福祉施設.TabIndex = 0
        Me.rdo介護老人福祉施設.TabStop = True
        Me.rdo介護老人福祉施設.Text = "介護老人福祉施設"
        Me.rdo介護老人福祉施設.UseVisualStyleBackColor = True
        '
        'rdo医療機関
        '
        Me.rdo医療機関.AutoSize = True
        Me.rdo医療機関.ForeColor = System.Drawing.Color.Black
        Me.rdo医療機関.Location = New System.Drawing.Point(109, 19)
        Me.rdo医療機関.Name = "rdo医療機関"
        Me.rdo医療機関.Size = New System.Drawing.Size(71, 16)
        Me.rdo医療機関.TabIndex = 0
        Me.rdo医療機関.TabStop = True
        Me.rdo医療機関.Text = "医療機関"
        Me.rdo医療機関.UseVisualStyleBackColor = True
        '
        'rdoその他
        '
        Me.rdoその他.AutoSize = True
        Me.rdoその他.ForeColor = System.Drawing.Color.Black
        Me.rdoその他.Location = New System.Drawing.Point(216, 44)
        Me.rdoその他.Name = "rdoその他"
        Me.rdoその他.Size = New System.Drawing.Size(54, 16)
        Me.rdoその他.TabIndex = 0
        Me.rdoその他.TabStop = True
        Me.rdoその他.Text = "その他"
        Me.rdoその他.UseVisualStyleBackColor = True
        '
        'rdo特定施設入居者生活介護
        '
        Me.rdo特定施設入居者生活介護.AutoSize = True
        Me.rdo特定施設入居者生活介護.ForeColor = System.Drawing.Color.Black
        Me.rdo特定施設入居者生活介護.Location = New System.Drawing.Point(34, 44)
        Me.rdo特定施設入居者生活介護.Name = "rdo特定施設入居者生活介護"
        Me.rdo特定施設入居者生活介護.Size = New System.Drawing.Size(155, 16)
        Me.rdo特定施設入居者生活介護.TabIndex = 0
        Me.rdo特定施設入居者生活介護.TabStop = True
        Me.rdo特定施設入居者生活介護.Text = "特定施設入居者生活介護"
        Me.rdo特定施設入居者生活介護.UseVisualStyleBackColor = True
        '
        'rdo居宅
        '
        Me.rdo居宅.AutoSize = True
        Me.rdo居宅.ForeColor = System.Drawing.Color.Black
        Me.rdo居宅.Location = New System.Drawing.Point(34, 19)
        Me.rdo居宅.Name = "rdo居宅"
        Me.rdo居宅.Size = New System.Drawing.Size(47, 16)
        Me.rdo居宅.TabIndex = 0
        Me.rdo居宅.TabStop = True
        Me.rdo居宅.Text = "居宅"
        Me.rdo居宅.UseVisualStyleBackColor = True
        '
        'lbl入所期間
        '
        Me.lbl入所期間.BackColor = System.Drawing.Color.Blue
        Me.lbl入所期間.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入所期間.ForeColor = System.Drawing.Color.White
        Me.lbl入所期間.Location = New System.Drawing.Point(55, 65)
        Me.lbl入所期間.Name = "lbl入所期間"
        Me.lbl入所期間.Size = New System.Drawing.Size(63, 15)
        Me.lbl入所期間.TabIndex = 3
        Me.lbl入所期間.Text = " 入所期間"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.SystemColors.Info
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label39)
        Me.Panel24.Location = New System.Drawing.Point(350, 322)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(294, 109)
        Me.Panel24.TabIndex = 6
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(21, 19)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(252, 82)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "「有」の場合の確認番号は、「利用者負担軽減確認証」の確認番号を記載してください。" & _
            "　　　　　　　　　　　　" & _
            "　　　　　　　　　　　　" & _
            "　　　　　　　　　　　　" & _
            "　　　　　　　　　　　　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "誤って「有」のボタンを押した場合、オプションボタンの背景部分をダブルクリックすると、リセットされます。"
        '
        'pnl入所期間
        '
        Me.pnl入所期間.BackColor = System.Drawing.Color.DarkOrchid
        Me.pnl入所期間.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl入所期間.Controls.Add(Me.txt入所日)
        Me.pnl入所期間.Controls.Add(Me.txt主傷病)
        Me.pnl入所期間.Controls.Add(Me.Label46)
        Me.pnl入所期間.Controls.Add(Me.txt外泊日数)
        Me.pnl入所期間.Controls.Add(Me.Label45)
        Me.pnl入所期間.Controls.Add(Me.txt退所日)
        Me.pnl入所期間.Controls.Add(Me.Label42)
        Me.pnl入所期間.Controls.Add(Me.Label43)
        Me.pnl入所期間.Location = New System.Drawing.Point(40, 72)
        Me.pnl入所期間.Name = "pnl入所期間"
        Me.pnl入所期間.Size = New System.Drawing.Size(656, 51)
        Me.pnl入所期間.TabIndex = 2
        '
        'txt入所日
        '
        Me.txt入所日.Location = New System.Drawing.Point(101, 17)
        Me.txt入所日.Name = "txt入所日"
        Me.txt入所日.Size = New System.Drawing.Size(76, 19)
        Me.txt入所日.TabIndex = 2
        Me.txt入所日.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt主傷病
        '
        Me.txt主傷病.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt主傷病.Location = New System.Drawing.Point(521, 14)
        Me.txt主傷病.Name = "txt主傷病"
        Me.txt主傷病.Size = New System.Drawing.Size(105, 19)
        Me.txt主傷病.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(465, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(47, 12)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "主傷病："
        '
        'txt外泊日数
        '
        Me.txt外泊日数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt外泊日数.Location = New System.Drawing.Point(402, 14)
    End Sub

End Class
