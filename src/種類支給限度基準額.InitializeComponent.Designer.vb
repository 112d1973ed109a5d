Partial Class 種類支給限度基準額
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(種類支給限度基準額))
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.opt介護給付 = New System.Windows.Forms.RadioButton()
        Me.opt予防給付 = New System.Windows.Forms.RadioButton()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lbl単位12 = New System.Windows.Forms.Label()
        Me.lbl単位11 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lbl単位10 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lbl単位9 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lbl種類支給7 = New System.Windows.Forms.Label()
        Me.lbl種類支給6 = New System.Windows.Forms.Label()
        Me.種類支給限度額7 = New System.Windows.Forms.TextBox()
        Me.lbl種類支給5 = New System.Windows.Forms.Label()
        Me.種類支給限度額6 = New System.Windows.Forms.TextBox()
        Me.lbl種類支給12 = New System.Windows.Forms.Label()
        Me.lbl種類支給11 = New System.Windows.Forms.Label()
        Me.lbl種類支給4 = New System.Windows.Forms.Label()
        Me.種類支給限度額5 = New System.Windows.Forms.TextBox()
        Me.lbl種類支給10 = New System.Windows.Forms.Label()
        Me.lbl種類支給3 = New System.Windows.Forms.Label()
        Me.種類支給限度額12 = New System.Windows.Forms.TextBox()
        Me.種類支給限度額11 = New System.Windows.Forms.TextBox()
        Me.種類支給限度額4 = New System.Windows.Forms.TextBox()
        Me.lbl種類支給9 = New System.Windows.Forms.Label()
        Me.lbl種類支給2 = New System.Windows.Forms.Label()
        Me.種類支給限度額10 = New System.Windows.Forms.TextBox()
        Me.種類支給限度額3 = New System.Windows.Forms.TextBox()
        Me.lbl種類支給8 = New System.Windows.Forms.Label()
        Me.種類支給限度額9 = New System.Windows.Forms.TextBox()
        Me.lbl種類支給1 = New System.Windows.Forms.Label()
        Me.種類支給限度額2 = New System.Windows.Forms.TextBox()
        Me.種類支給限度額8 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.種類支給限度額1 = New System.Windows.Forms.TextBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.cmd入力更新 = New System.Windows.Forms.Button()
        Me.cmdヘルプ = New System.Windows.Forms.Button()
        Me.cmd戻る = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.種類支給限度基準額BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.種類支給限度基準額TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.種類支給限度基準額TableAdapter()
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager()
        Me.種類支給限度基準額BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.種類支給限度基準額BindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel238.SuspendLayout()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.種類支給限度基準額BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.種類支給限度基準額BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.種類支給限度基準額BindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Green
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label40)
        Me.Panel25.Location = New System.Drawing.Point(154, 117)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(564, 48)
        Me.Panel25.TabIndex = 23
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(7, 7)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(548, 39)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "　市区町村によって[種類別支給限度基準額」が設定されている場合は、入力してください。定められていない場合は、空欄のまま、次に進んでください。"
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.Blue
        Me.TextBox16.ForeColor = System.Drawing.Color.White
        Me.TextBox16.Location = New System.Drawing.Point(63, 186)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(132, 19)
        Me.TextBox16.TabIndex = 26
        Me.TextBox16.Text = "種類支給限度基準額"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel26.Controls.Add(Me.TextBox1)
        Me.Panel26.Controls.Add(Me.Panel2)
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
        Me.Panel26.Location = New System.Drawing.Point(47, 195)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(845, 343)
        Me.Panel26.TabIndex = 25
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Blue
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(524, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(41, 19)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = " 給付"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Purple
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.opt介護給付)
        Me.Panel2.Controls.Add(Me.opt予防給付)
        Me.Panel2.Location = New System.Drawing.Point(508, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 41)
        Me.Panel2.TabIndex = 2
        '
        'opt介護給付
        '
        Me.opt介護給付.AutoSize = True
        Me.opt介護給付.ForeColor = System.Drawing.Color.White
        Me.opt介護給付.Location = New System.Drawing.Point(129, 12)
        Me.opt介護給付.Name = "opt介護給付"
        Me.opt介護給付.Size = New System.Drawing.Size(71, 16)
        Me.opt介護給付.TabIndex = 0
        Me.opt介護給付.TabStop = True
        Me.opt介護給付.Text = "介護給付"
        Me.opt介護給付.UseVisualStyleBackColor = True
        '
        'opt予防給付
        '
        Me.opt予防給付.AutoSize = True
        Me.opt予防給付.ForeColor = System.Drawing.Color.White
        Me.opt予防給付.Location = New System.Drawing.Point(34, 12)
        Me.opt予防給付.Name = "opt予防給付"
        Me.opt予防給付.Size = New System.Drawing.Size(71, 16)
        Me.opt予防給付.TabIndex = 0
        Me.opt予防給付.TabStop = True
        Me.opt予防給付.Text = "予防給付"
        Me.opt予防給付.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"要支援1", "要支援2", "要介護1", "要介護2", "要介護3", "要介護4", "要介護5"})
        Me.ComboBox1.Location = New System.Drawing.Point(219, 33)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(97, 23)
        Me.ComboBox1.TabIndex = 1
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Blue
        Me.Label59.Location = New System.Drawing.Point(323, 284)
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
        Me.Label57.Location = New System.Drawing.Point(324, 255)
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
        Me.Label55.Location = New System.Drawing.Point(324, 225)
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
        Me.lbl単位12.Location = New System.Drawing.Point(745, 228)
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
        Me.lbl単位11.Location = New System.Drawing.Point(745, 194)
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
        Me.Label53.Location = New System.Drawing.Point(324, 194)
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
        Me.lbl単位10.Location = New System.Drawing.Point(745, 161)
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
        Me.Label51.Location = New System.Drawing.Point(324, 161)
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
        Me.lbl単位9.Location = New System.Drawing.Point(745, 130)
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
        Me.Label49.Location = New System.Drawing.Point(324, 130)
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
        Me.Label67.Location = New System.Drawing.Point(745, 102)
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
        Me.Label47.Location = New System.Drawing.Point(324, 102)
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
        Me.lbl種類支給7.Location = New System.Drawing.Point(143, 284)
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
        Me.lbl種類支給6.Location = New System.Drawing.Point(108, 255)
        Me.lbl種類支給6.Name = "lbl種類支給6"
        Me.lbl種類支給6.Size = New System.Drawing.Size(141, 15)
        Me.lbl種類支給6.TabIndex = 0
        Me.lbl種類支給6.Text = "通所リハビリテーション："
        '
        '種類支給限度額7
        '
        Me.種類支給限度額7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額7.Location = New System.Drawing.Point(250, 281)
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
        Me.lbl種類支給5.Location = New System.Drawing.Point(174, 225)
        Me.lbl種類支給5.Name = "lbl種類支給5"
        Me.lbl種類支給5.Size = New System.Drawing.Size(75, 15)
        Me.lbl種類支給5.TabIndex = 0
        Me.lbl種類支給5.Text = "通所介護："
        '
        '種類支給限度額6
        '
        Me.種類支給限度額6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額6.Location = New System.Drawing.Point(251, 252)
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
        Me.lbl種類支給12.Location = New System.Drawing.Point(505, 228)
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
        Me.lbl種類支給11.Location = New System.Drawing.Point(520, 194)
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
        Me.lbl種類支給4.Location = New System.Drawing.Point(108, 194)
        Me.lbl種類支給4.Name = "lbl種類支給4"
        Me.lbl種類支給4.Size = New System.Drawing.Size(141, 15)
        Me.lbl種類支給4.TabIndex = 0
        Me.lbl種類支給4.Text = "訪問リハビリテーション："
        '
        '種類支給限度額5
        '
        Me.種類支給限度額5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額5.Location = New System.Drawing.Point(251, 222)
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
        Me.lbl種類支給10.Location = New System.Drawing.Point(495, 161)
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
        Me.lbl種類支給3.Location = New System.Drawing.Point(174, 161)
        Me.lbl種類支給3.Name = "lbl種類支給3"
        Me.lbl種類支給3.Size = New System.Drawing.Size(75, 15)
        Me.lbl種類支給3.TabIndex = 0
        Me.lbl種類支給3.Text = "訪問看護："
        '
        '種類支給限度額12
        '
        Me.種類支給限度額12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額12.Location = New System.Drawing.Point(672, 225)
        Me.種類支給限度額12.Name = "種類支給限度額12"
        Me.種類支給限度額12.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額12.TabIndex = 1
        Me.種類支給限度額12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '種類支給限度額11
        '
        Me.種類支給限度額11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額11.Location = New System.Drawing.Point(672, 191)
        Me.種類支給限度額11.Name = "種類支給限度額11"
        Me.種類支給限度額11.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額11.TabIndex = 1
        Me.種類支給限度額11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '種類支給限度額4
        '
        Me.種類支給限度額4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額4.Location = New System.Drawing.Point(251, 191)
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
        Me.lbl種類支給9.Location = New System.Drawing.Point(495, 130)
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
        Me.lbl種類支給2.Location = New System.Drawing.Point(144, 130)
        Me.lbl種類支給2.Name = "lbl種類支給2"
        Me.lbl種類支給2.Size = New System.Drawing.Size(105, 15)
        Me.lbl種類支給2.TabIndex = 0
        Me.lbl種類支給2.Text = "訪問入浴介護："
        '
        '種類支給限度額10
        '
        Me.種類支給限度額10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額10.Location = New System.Drawing.Point(672, 158)
        Me.種類支給限度額10.Name = "種類支給限度額10"
        Me.種類支給限度額10.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額10.TabIndex = 1
        Me.種類支給限度額10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '種類支給限度額3
        '
        Me.種類支給限度額3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額3.Location = New System.Drawing.Point(251, 158)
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
        Me.lbl種類支給8.Location = New System.Drawing.Point(535, 102)
        Me.lbl種類支給8.Name = "lbl種類支給8"
        Me.lbl種類支給8.Size = New System.Drawing.Size(135, 15)
        Me.lbl種類支給8.TabIndex = 0
        Me.lbl種類支給8.Text = "短期入所生活介護："
        '
        '種類支給限度額9
        '
        Me.種類支給限度額9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額9.Location = New System.Drawing.Point(672, 127)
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
        Me.lbl種類支給1.Location = New System.Drawing.Point(174, 102)
        Me.lbl種類支給1.Name = "lbl種類支給1"
        Me.lbl種類支給1.Size = New System.Drawing.Size(75, 15)
        Me.lbl種類支給1.TabIndex = 0
        Me.lbl種類支給1.Text = "訪問介護："
        '
        '種類支給限度額2
        '
        Me.種類支給限度額2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額2.Location = New System.Drawing.Point(251, 127)
        Me.種類支給限度額2.Name = "種類支給限度額2"
        Me.種類支給限度額2.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額2.TabIndex = 1
        Me.種類支給限度額2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '種類支給限度額8
        '
        Me.種類支給限度額8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額8.Location = New System.Drawing.Point(672, 99)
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
        Me.Label41.Location = New System.Drawing.Point(99, 36)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(120, 15)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "要介護状態区分："
        '
        '種類支給限度額1
        '
        Me.種類支給限度額1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.種類支給限度額1.Location = New System.Drawing.Point(251, 99)
        Me.種類支給限度額1.Name = "種類支給限度額1"
        Me.種類支給限度額1.Size = New System.Drawing.Size(63, 22)
        Me.種類支給限度額1.TabIndex = 1
        Me.種類支給限度額1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Black
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Location = New System.Drawing.Point(158, 121)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(564, 48)
        Me.Panel22.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(190, 326)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 12)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "種類支給限度基準額の保守"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Olive
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel238)
        Me.Panel1.Controls.Add(Me.Panel239)
        Me.Panel1.Controls.Add(Me.cmd入力更新)
        Me.Panel1.Controls.Add(Me.cmdヘルプ)
        Me.Panel1.Controls.Add(Me.cmd戻る)
        Me.Panel1.Location = New System.Drawing.Point(-4, 558)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(950, 93)
        Me.Panel1.TabIndex = 27
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label18)
        Me.Panel238.Location = New System.Drawing.Point(359, 32)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(475, 25)
        Me.Panel238.TabIndex = 239
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(12, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(456, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "記入要領、操作要領がわからないときは、「F1」キー又は「ヘルプ」ボタンを押して下さい。"
        '
        'Panel239
        '
        Me.Panel239.BackColor = System.Drawing.Color.Black
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Location = New System.Drawing.Point(363, 37)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(475, 25)
        Me.Panel239.TabIndex = 238
        '
        'cmd入力更新
        '
        Me.cmd入力更新.BackColor = System.Drawing.SystemColors.Control
        Me.cmd入力更新.Location = New System.Drawing.Point(123, 25)
        Me.cmd入力更新.Name = "cmd入力更新"
        Me.cmd入力更新.Size = New System.Drawing.Size(100, 41)
        Me.cmd入力更新.TabIndex = 0
        Me.cmd入力更新.Text = "入力／更新"
        Me.cmd入力更新.UseVisualStyleBackColor = False
        '
        'cmdヘルプ
        '
        Me.cmdヘルプ.BackColor = System.Drawing.SystemColors.Control
        Me.cmdヘルプ.Location = New System.Drawing.Point(229, 25)
        Me.cmdヘルプ.Name = "cmdヘルプ"
        Me.cmdヘルプ.Size = New System.Drawing.Size(93, 41)
        Me.cmdヘルプ.TabIndex = 0
        Me.cmdヘルプ.Text = "ヘルプ"
        Me.cmdヘルプ.UseVisualStyleBackColor = False
        '
        'cmd戻る
        '
        Me.cmd戻る.BackColor = System.Drawing.SystemColors.Control
        Me.cmd戻る.Location = New System.Drawing.Point(28, 25)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.Size = New System.Drawing.Size(89, 41)
        Me.cmd戻る.TabIndex = 0
        Me.cmd戻る.Text = "戻る"
        Me.cmd戻る.UseVisualStyleBackColor = False
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '種類支給限度基準額BindingSource
        '
        Me.種類支給限度基準額BindingSource.DataMember = "種類支給限度基準額"
        Me.種類支給限度基準額BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '種類支給限度基準額TableAdapter
        '
        Me.種類支給限度基準額TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.LoginTableAdapter = Nothing
        Me.TableAdapterManager.Switchboard_ItemsTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.YUBINTableAdapter = Nothing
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
        Me.TableAdapterManager.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter = Nothing
        Me.TableAdapterManager.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter = Nothing
        Me.TableAdapterManager.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter = Nothing
        Me.TableAdapterManager.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter = Nothing
        Me.TableAdapterManager.介護予防日常生活支援総合事業請求書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護区分TableAdapter = Nothing
        Me.TableAdapterManager.介護報酬割引率TableAdapter = Nothing
        Me.TableAdapterManager.介護支援事業者TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費単位数サービスコードTableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求明細書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書別紙情報TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護記録サブTableAdapter = Nothing
        Me.TableAdapterManager.介護記録マスタTableAdapter = Nothing
        Me.TableAdapterManager.公費給付TableAdapter = Nothing
        Me.TableAdapterManager.共通項目TableAdapter = Nothing
        Me.TableAdapterManager.利用者負担段階区分TableAdapter = Nothing
        Me.TableAdapterManager.刻み数TableAdapter = Nothing
        Me.TableAdapterManager.区分支給限度基準額TableAdapter = Nothing
        Me.TableAdapterManager.地域区分TableAdapter = Nothing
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
        Me.TableAdapterManager.様式第七_OldTableAdapter = Nothing
        Me.TableAdapterManager.様式第七TableAdapter = Nothing
        Me.TableAdapterManager.様式第七の三TableAdapter = Nothing
        Me.TableAdapterManager.様式第七の二_OldTableAdapter = Nothing
        Me.TableAdapterManager.様式第七の二TableAdapter = Nothing
        Me.TableAdapterManager.様式第三TableAdapter = Nothing
        Me.TableAdapterManager.様式第九TableAdapter = Nothing
        Me.TableAdapterManager.様式第二TableAdapter = Nothing
        Me.TableAdapterManager.様式第二の三TableAdapter = Nothing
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
        Me.TableAdapterManager.種類支給限度基準額TableAdapter = Me.種類支給限度基準額TableAdapter
        Me.TableAdapterManager.種類支給限度額TableAdapter = Nothing
        Me.TableAdapterManager.級地区分1TableAdapter = Nothing
        Me.TableAdapterManager.級地区分2TableAdapter = Nothing
        Me.TableAdapterManager.級地区分TableAdapter = Nothing
        Me.TableAdapterManager.級地区分別単位単価TableAdapter = Nothing
        Me.TableAdapterManager.給付管理票情報TableAdapter = Nothing
        Me.TableAdapterManager.給付管理票総括票情報TableAdapter = Nothing
        Me.TableAdapterManager.緊急時施設療養情報TableAdapter = Nothing
        Me.TableAdapterManager.編集対象TableAdapter = Nothing
        Me.TableAdapterManager.自費支出記録TableAdapter = Nothing
        Me.TableAdapterManager.請求書TableAdapter = Nothing
        Me.TableAdapterManager.貼り付けエラーTableAdapter = Nothing
        Me.TableAdapterManager.郵便番号TableAdapter = Nothing
        Me.TableAdapterManager.集計情報TableAdapter = Nothing
        Me.TableAdapterManager.食事費用TableAdapter = Nothing
        Me.TableAdapterManager.食事費用情報TableAdapter = Nothing
        '
        '種類支給限度基準額BindingNavigator
        '
        Me.種類支給限度基準額BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.種類支給限度基準額BindingNavigator.BindingSource = Me.種類支給限度基準額BindingSource
        Me.種類支給限度基準額BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.種類支給限度基準額BindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.種類支給限度基準額BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.種類支給限度基準額BindingNavigatorSaveItem})
        Me.種類支給限度基準額BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.種類支給限度基準額BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.種類支給限度基準額BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.種類支給限度基準額BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.種類支給限度基準額BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.種類支給限度基準額BindingNavigator.Name = "種類支給限度基準額BindingNavigator"
        Me.種類支給限度基準額BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.種類支給限度基準額BindingNavigator.Size = New System.Drawing.Size(946, 25)
        Me.種類支給限度基準額BindingNavigator.TabIndex = 28
        Me.種類支給限度基準額BindingNavigator.Text = "BindingNavigator1"
        Me.種類支給限度基準額BindingNavigator.Visible = False
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新規追加"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(38, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "項目の総数"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "削除"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "最初に移動"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "前に戻る"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 25)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "現在の場所"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "次に移動"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "最後に移動"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        '種類支給限度基準額BindingNavigatorSaveItem
        '
        Me.種類支給限度基準額BindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.種類支給限度基準額BindingNavigatorSaveItem.Image = CType(resources.GetObject("種類支給限度基準額BindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.種類支給限度基準額BindingNavigatorSaveItem.Name = "種類支給限度基準額BindingNavigatorSaveItem"
        Me.種類支給限度基準額BindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.種類支給限度基準額BindingNavigatorSaveItem.Text = "データの保存"
        '
        '種類支給限度基準額
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(946, 651)
        Me.Controls.Add(Me.種類支給限度基準額BindingNavigator)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "種類支給限度基準額"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "種類支給限度基準額"
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.種類支給限度基準額BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.種類支給限度基準額BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.種類支給限度基準額BindingNavigator.ResumeLayout(False)
        Me.種類支給限度基準額BindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
