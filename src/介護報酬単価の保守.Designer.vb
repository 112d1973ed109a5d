Partial Class 介護報酬単価の保守
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(介護報酬単価の保守))
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboサービス種類 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txサービス内容 = New System.Windows.Forms.TextBox()
        Me.txt算定項目 = New System.Windows.Forms.TextBox()
        Me.txt介護報酬単価 = New System.Windows.Forms.TextBox()
        Me.txt算定単位 = New System.Windows.Forms.TextBox()
        Me.txtサービスコード = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbo適用時期 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.cmd新規 = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmd更新追加 = New System.Windows.Forms.Button()
        Me.cmd戻る = New System.Windows.Forms.Button()
        Me.cmd削除 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.介護給付費単位数サービスコードDataGridView = New System.Windows.Forms.DataGridView()
        Me.サービスコードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.サービス内容略称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.介護の種類DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.訪問介護BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費単位数等サービスコード_H27FYRevDataSet = New VALLATO.介護給付費単位数等サービスコード_H27FYRevDataSet()
        Me.訪問介護TableAdapter = New VALLATO.介護給付費単位数等サービスコード_H27FYRevDataSetTableAdapters.訪問介護TableAdapter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdb日常生活支援総合事業 = New System.Windows.Forms.RadioButton()
        Me.rdb地域密着型 = New System.Windows.Forms.RadioButton()
        Me.rdb介護給付 = New System.Windows.Forms.RadioButton()
        Me.rdb予防給付 = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel238.SuspendLayout()
        CType(Me.介護給付費単位数サービスコードDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.訪問介護BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費単位数等サービスコード_H27FYRevDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Honeydew
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cboサービス種類)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txサービス内容)
        Me.Panel1.Controls.Add(Me.txt算定項目)
        Me.Panel1.Controls.Add(Me.txt介護報酬単価)
        Me.Panel1.Controls.Add(Me.txt算定単位)
        Me.Panel1.Controls.Add(Me.txtサービスコード)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(34, 118)
        Me.Panel1.Name = "Panel1"
        Me.HelpProvider1.SetShowHelp(Me.Panel1, True)
        Me.Panel1.Size = New System.Drawing.Size(602, 258)
        Me.Panel1.TabIndex = 314
        '
        'cboサービス種類
        '
        Me.cboサービス種類.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboサービス種類.FormattingEnabled = True
        Me.cboサービス種類.Location = New System.Drawing.Point(150, 19)
        Me.cboサービス種類.Name = "cboサービス種類"
        Me.cboサービス種類.Size = New System.Drawing.Size(407, 23)
        Me.cboサービス種類.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(48, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "サービス種類："
        '
        'txサービス内容
        '
        Me.txサービス内容.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txサービス内容.Location = New System.Drawing.Point(150, 86)
        Me.txサービス内容.Name = "txサービス内容"
        Me.txサービス内容.Size = New System.Drawing.Size(407, 22)
        Me.txサービス内容.TabIndex = 2
        '
        'txt算定項目
        '
        Me.txt算定項目.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt算定項目.Location = New System.Drawing.Point(149, 116)
        Me.txt算定項目.Multiline = True
        Me.txt算定項目.Name = "txt算定項目"
        Me.txt算定項目.Size = New System.Drawing.Size(408, 54)
        Me.txt算定項目.TabIndex = 2
        '
        'txt介護報酬単価
        '
        Me.txt介護報酬単価.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt介護報酬単価.Location = New System.Drawing.Point(150, 180)
        Me.txt介護報酬単価.Name = "txt介護報酬単価"
        Me.txt介護報酬単価.Size = New System.Drawing.Size(102, 22)
        Me.txt介護報酬単価.TabIndex = 2
        Me.txt介護報酬単価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt算定単位
        '
        Me.txt算定単位.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt算定単位.Location = New System.Drawing.Point(149, 216)
        Me.txt算定単位.Name = "txt算定単位"
        Me.txt算定単位.Size = New System.Drawing.Size(151, 22)
        Me.txt算定単位.TabIndex = 2
        '
        'txtサービスコード
        '
        Me.txtサービスコード.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサービスコード.Location = New System.Drawing.Point(151, 54)
        Me.txtサービスコード.Name = "txtサービスコード"
        Me.txtサービスコード.Size = New System.Drawing.Size(151, 22)
        Me.txtサービスコード.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(64, 219)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 15)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "算定単位："
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(34, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 15)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "介護報酬単価："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(48, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "サービス内容："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(64, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "算定項目："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(47, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "サービスコード："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(253, 139)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "介護報酬単価の保守"
        '
        'cbo適用時期
        '
        Me.cbo適用時期.FormattingEnabled = True
        Me.cbo適用時期.Items.AddRange(New Object() {"H27.04 ～ H27.07", "H27.08 ～"})
        Me.cbo適用時期.Location = New System.Drawing.Point(735, 142)
        Me.cbo適用時期.Name = "cbo適用時期"
        Me.cbo適用時期.Size = New System.Drawing.Size(123, 20)
        Me.cbo適用時期.TabIndex = 330
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(658, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 12)
        Me.Label9.TabIndex = 329
        Me.Label9.Text = "適用時期："
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Info
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(647, 326)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(237, 43)
        Me.Panel3.TabIndex = 327
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(9, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(233, 24)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "左の何れかの項目を更新又は追加した場合は、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "［更新／追加」ボタンを押して下さい。"
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label12)
        Me.Panel238.Location = New System.Drawing.Point(477, 10)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(475, 25)
        Me.Panel238.TabIndex = 325
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(12, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(456, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "記入要領、操作要領がわからないときは、「F1」キー又は「ヘルプ」ボタンを押して下さい。"
        '
        'Panel239
        '
        Me.Panel239.BackColor = System.Drawing.Color.Black
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Location = New System.Drawing.Point(481, 15)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(475, 25)
        Me.Panel239.TabIndex = 324
        '
        'cmd新規
        '
        Me.cmd新規.Location = New System.Drawing.Point(789, 175)
        Me.cmd新規.Name = "cmd新規"
        Me.cmd新規.Size = New System.Drawing.Size(139, 40)
        Me.cmd新規.TabIndex = 319
        Me.cmd新規.Text = "新規"
        Me.cmd新規.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(644, 266)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(284, 40)
        Me.cmdHelp.TabIndex = 321
        Me.cmdHelp.Text = "ヘルプ"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmd更新追加
        '
        Me.cmd更新追加.Location = New System.Drawing.Point(644, 221)
        Me.cmd更新追加.Name = "cmd更新追加"
        Me.cmd更新追加.Size = New System.Drawing.Size(139, 40)
        Me.cmd更新追加.TabIndex = 322
        Me.cmd更新追加.Text = "更新／追加"
        Me.cmd更新追加.UseVisualStyleBackColor = True
        '
        'cmd戻る
        '
        Me.cmd戻る.Location = New System.Drawing.Point(792, 221)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.Size = New System.Drawing.Size(139, 40)
        Me.cmd戻る.TabIndex = 320
        Me.cmd戻る.Text = "戻る"
        Me.cmd戻る.UseVisualStyleBackColor = True
        '
        'cmd削除
        '
        Me.cmd削除.Location = New System.Drawing.Point(644, 175)
        Me.cmd削除.Name = "cmd削除"
        Me.cmd削除.Size = New System.Drawing.Size(139, 40)
        Me.cmd削除.TabIndex = 323
        Me.cmd削除.Text = "削除"
        Me.cmd削除.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.Blue
        Me.TextBox8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(462, 47)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(59, 22)
        Me.TextBox8.TabIndex = 315
        Me.TextBox8.Text = "　給付"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Blue
        Me.TextBox7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(34, 397)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(302, 23)
        Me.TextBox7.TabIndex = 316
        Me.TextBox7.Text = "　介護給付費単位数サービスコード(種類別）"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Blue
        Me.TextBox6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.White
        Me.TextBox6.Location = New System.Drawing.Point(37, 97)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(96, 23)
        Me.TextBox6.TabIndex = 317
        Me.TextBox6.Text = "　ワークエリア"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(651, 331)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(237, 43)
        Me.Panel4.TabIndex = 328
        '
        '介護給付費単位数サービスコードDataGridView
        '
        Me.介護給付費単位数サービスコードDataGridView.AutoGenerateColumns = False
        Me.介護給付費単位数サービスコードDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護給付費単位数サービスコードDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.サービスコードDataGridViewTextBoxColumn, Me.サービス内容略称DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.介護の種類DataGridViewTextBoxColumn})
        Me.介護給付費単位数サービスコードDataGridView.DataSource = Me.訪問介護BindingSource
        Me.介護給付費単位数サービスコードDataGridView.Location = New System.Drawing.Point(36, 427)
        Me.介護給付費単位数サービスコードDataGridView.Name = "介護給付費単位数サービスコードDataGridView"
        Me.介護給付費単位数サービスコードDataGridView.RowTemplate.Height = 21
        Me.介護給付費単位数サービスコードDataGridView.Size = New System.Drawing.Size(899, 233)
        Me.介護給付費単位数サービスコードDataGridView.TabIndex = 330
        '
        'サービスコードDataGridViewTextBoxColumn
        '
        Me.サービスコードDataGridViewTextBoxColumn.DataPropertyName = "サービスコード"
        Me.サービスコードDataGridViewTextBoxColumn.HeaderText = "サービスコード"
        Me.サービスコードDataGridViewTextBoxColumn.Name = "サービスコードDataGridViewTextBoxColumn"
        '
        'サービス内容略称DataGridViewTextBoxColumn
        '
        Me.サービス内容略称DataGridViewTextBoxColumn.DataPropertyName = "サービス内容略称"
        Me.サービス内容略称DataGridViewTextBoxColumn.HeaderText = "サービス内容略称"
        Me.サービス内容略称DataGridViewTextBoxColumn.Name = "サービス内容略称DataGridViewTextBoxColumn"
        Me.サービス内容略称DataGridViewTextBoxColumn.Width = 250
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "算定項目"
        Me.DataGridViewTextBoxColumn1.HeaderText = "算定項目"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 400
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "合成単位数"
        Me.DataGridViewTextBoxColumn2.HeaderText = "合成単位数"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "算定単位"
        Me.DataGridViewTextBoxColumn3.HeaderText = "算定単位"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        '介護の種類DataGridViewTextBoxColumn
        '
        Me.介護の種類DataGridViewTextBoxColumn.DataPropertyName = "介護の種類"
        Me.介護の種類DataGridViewTextBoxColumn.HeaderText = "介護の種類"
        Me.介護の種類DataGridViewTextBoxColumn.Name = "介護の種類DataGridViewTextBoxColumn"
        Me.介護の種類DataGridViewTextBoxColumn.Width = 150
        '
        '訪問介護BindingSource
        '
        Me.訪問介護BindingSource.DataMember = "訪問介護"
        Me.訪問介護BindingSource.DataSource = Me.介護給付費単位数等サービスコード_H27FYRevDataSet
        '
        '介護給付費単位数等サービスコード_H27FYRevDataSet
        '
        Me.介護給付費単位数等サービスコード_H27FYRevDataSet.DataSetName = "介護給付費単位数等サービスコード_H27FYRevDataSet"
        Me.介護給付費単位数等サービスコード_H27FYRevDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '訪問介護TableAdapter
        '
        Me.訪問介護TableAdapter.ClearBeforeFill = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Purple
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.rdb日常生活支援総合事業)
        Me.Panel2.Controls.Add(Me.rdb地域密着型)
        Me.Panel2.Controls.Add(Me.rdb介護給付)
        Me.Panel2.Controls.Add(Me.rdb予防給付)
        Me.Panel2.Location = New System.Drawing.Point(448, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(505, 46)
        Me.Panel2.TabIndex = 345
        '
        'rdb日常生活支援総合事業
        '
        Me.rdb日常生活支援総合事業.AutoSize = True
        Me.rdb日常生活支援総合事業.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb日常生活支援総合事業.ForeColor = System.Drawing.Color.White
        Me.rdb日常生活支援総合事業.Location = New System.Drawing.Point(290, 16)
        Me.rdb日常生活支援総合事業.Name = "rdb日常生活支援総合事業"
        Me.rdb日常生活支援総合事業.Size = New System.Drawing.Size(197, 16)
        Me.rdb日常生活支援総合事業.TabIndex = 4
        Me.rdb日常生活支援総合事業.Text = "介護予防・日常生活支援総合事業"
        Me.rdb日常生活支援総合事業.UseVisualStyleBackColor = True
        '
        'rdb地域密着型
        '
        Me.rdb地域密着型.AutoSize = True
        Me.rdb地域密着型.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb地域密着型.ForeColor = System.Drawing.Color.White
        Me.rdb地域密着型.Location = New System.Drawing.Point(189, 15)
        Me.rdb地域密着型.Name = "rdb地域密着型"
        Me.rdb地域密着型.Size = New System.Drawing.Size(83, 16)
        Me.rdb地域密着型.TabIndex = 4
        Me.rdb地域密着型.Text = "地域密着型"
        Me.rdb地域密着型.UseVisualStyleBackColor = True
        '
        'rdb介護給付
        '
        Me.rdb介護給付.AutoSize = True
        Me.rdb介護給付.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb介護給付.ForeColor = System.Drawing.Color.White
        Me.rdb介護給付.Location = New System.Drawing.Point(117, 16)
        Me.rdb介護給付.Name = "rdb介護給付"
        Me.rdb介護給付.Size = New System.Drawing.Size(55, 16)
        Me.rdb介護給付.TabIndex = 4
        Me.rdb介護給付.Text = "介  護"
        Me.rdb介護給付.UseVisualStyleBackColor = True
        '
        'rdb予防給付
        '
        Me.rdb予防給付.AutoSize = True
        Me.rdb予防給付.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb予防給付.ForeColor = System.Drawing.Color.White
        Me.rdb予防給付.Location = New System.Drawing.Point(19, 17)
        Me.rdb予防給付.Name = "rdb予防給付"
        Me.rdb予防給付.Size = New System.Drawing.Size(71, 16)
        Me.rdb予防給付.TabIndex = 1
        Me.rdb予防給付.Text = "介護予防"
        Me.rdb予防給付.UseVisualStyleBackColor = True
        '
        '介護報酬単価の保守
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(969, 695)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.介護給付費単位数サービスコードDataGridView)
        Me.Controls.Add(Me.cbo適用時期)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel238)
        Me.Controls.Add(Me.Panel239)
        Me.Controls.Add(Me.cmd新規)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmd更新追加)
        Me.Controls.Add(Me.cmd戻る)
        Me.Controls.Add(Me.cmd削除)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "介護報酬単価の保守"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "介護報酬単価の保守"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        CType(Me.介護給付費単位数サービスコードDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.訪問介護BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費単位数等サービスコード_H27FYRevDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
