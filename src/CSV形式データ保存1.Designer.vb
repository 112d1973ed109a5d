' The designer part of CSV形式データ保存1, which no file held: the two tabs with the grids the class
' declares, each bound through its BindingSource to its table of the typed DataSet (as
' CSV形式データ保存2's designer binds its own), the TableAdapters, and the header, cmd保存, cmd閉じる and
' cmdヘルプ. The grids generate their columns from the tables.
Partial Class CSV形式データ保存1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.介護給付費請求書情報DataGridView = New System.Windows.Forms.DataGridView
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.介護給付費請求書別紙情報DataGridView = New System.Windows.Forms.DataGridView
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.基本情報DataGridView = New System.Windows.Forms.DataGridView
        Me.lbl1 = New System.Windows.Forms.TextBox
        Me.明細情報DataGridView = New System.Windows.Forms.DataGridView
        Me.lbl2 = New System.Windows.Forms.TextBox
        Me.集計情報DataGridView = New System.Windows.Forms.DataGridView
        Me.lbl3 = New System.Windows.Forms.TextBox
        Me.社会福祉法人軽減額情報DataGridView = New System.Windows.Forms.DataGridView
        Me.lbl4 = New System.Windows.Forms.TextBox
        Me.特定入所者介護サービス費用情報DataGridView = New System.Windows.Forms.DataGridView
        Me.lbl5 = New System.Windows.Forms.TextBox
        Me.緊急時施設療養情報DataGridView = New System.Windows.Forms.DataGridView
        Me.lbl6 = New System.Windows.Forms.TextBox
        Me.特定診療費_特別療養費情報DataGridView = New System.Windows.Forms.DataGridView
        Me.lbl7 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet
        Me.介護給付費請求書情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求書情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護給付費請求書情報TableAdapter
        Me.介護給付費請求書別紙情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求書別紙情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護給付費請求書別紙情報TableAdapter
        Me.基本情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.基本情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.基本情報TableAdapter
        Me.明細情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.明細情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.明細情報TableAdapter
        Me.集計情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.集計情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.集計情報TableAdapter
        Me.社会福祉法人軽減額情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.社会福祉法人軽減額情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.社会福祉法人軽減額情報TableAdapter
        Me.特定入所者介護サービス費用情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.特定入所者介護サービス費用情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.特定入所者介護サービス費用情報TableAdapter
        Me.緊急時施設療養情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.緊急時施設療養情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.緊急時施設療養情報TableAdapter
        Me.特定診療費特別療養費情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.特定診療費_特別療養費情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.特定診療費_特別療養費情報TableAdapter
        Me.介護予防日常生活支援総合事業請求書情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防日常生活支援総合事業請求書情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業請求書情報TableAdapter
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.整理番号 = New System.Windows.Forms.TextBox
        Me.実施年月 = New System.Windows.Forms.TextBox
        Me.氏名 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblCSVファイル = New System.Windows.Forms.Label
        Me.cmd保存 = New System.Windows.Forms.Button
        Me.cmd閉じる = New System.Windows.Forms.Button
        Me.cmdヘルプ = New System.Windows.Forms.Button
        Me.Panel238 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel239 = New System.Windows.Forms.Panel
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.介護給付費請求書情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求書情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求書別紙情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求書別紙情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.基本情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.基本情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.集計情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.集計情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.社会福祉法人軽減額情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.社会福祉法人軽減額情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定入所者介護サービス費用情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定入所者介護サービス費用情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.緊急時施設療養情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.緊急時施設療養情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定診療費_特別療養費情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定診療費特別療養費情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業請求書情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel238.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(78, 220)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1031, 470)
        Me.TabControl1.TabIndex = 87
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1023, 444)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "介護給付費請求書関連"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(-1, -3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1025, 402)
        Me.Panel5.TabIndex = 51
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.介護給付費請求書情報DataGridView)
        Me.Panel6.Controls.Add(Me.TextBox7)
        Me.Panel6.Controls.Add(Me.介護給付費請求書別紙情報DataGridView)
        Me.Panel6.Controls.Add(Me.TextBox6)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Location = New System.Drawing.Point(6, -2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(998, 400)
        Me.Panel6.TabIndex = 21
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Blue
        Me.TextBox7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(23, 44)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(170, 23)
        Me.TextBox7.TabIndex = 20
        Me.TextBox7.Text = "　介護給付費請求情報"
        '
        '介護給付費請求書情報DataGridView
        '
        Me.介護給付費請求書情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護給付費請求書情報DataGridView.DataSource = Me.介護給付費請求書情報BindingSource
        Me.介護給付費請求書情報DataGridView.Location = New System.Drawing.Point(26, 73)
        Me.介護給付費請求書情報DataGridView.Name = "介護給付費請求書情報DataGridView"
        Me.介護給付費請求書情報DataGridView.RowTemplate.Height = 21
        Me.介護給付費請求書情報DataGridView.Size = New System.Drawing.Size(945, 110)
        Me.介護給付費請求書情報DataGridView.TabIndex = 21
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Blue
        Me.TextBox6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.White
        Me.TextBox6.Location = New System.Drawing.Point(23, 210)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(218, 23)
        Me.TextBox6.TabIndex = 20
        Me.TextBox6.Text = "　介護給付費請求書別紙情報"
        '
        '介護給付費請求書別紙情報DataGridView
        '
        Me.介護給付費請求書別紙情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護給付費請求書別紙情報DataGridView.DataSource = Me.介護給付費請求書別紙情報BindingSource
        Me.介護給付費請求書別紙情報DataGridView.Location = New System.Drawing.Point(26, 239)
        Me.介護給付費請求書別紙情報DataGridView.Name = "介護給付費請求書別紙情報DataGridView"
        Me.介護給付費請求書別紙情報DataGridView.RowTemplate.Height = 21
        Me.介護給付費請求書別紙情報DataGridView.Size = New System.Drawing.Size(945, 110)
        Me.介護給付費請求書別紙情報DataGridView.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(400, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 12)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "CSVファイル情報一覧（個人別）"
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1023, 444)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "介護給付費明細書情報関連"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Location = New System.Drawing.Point(-1, -3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1025, 862)
        Me.Panel1.TabIndex = 51
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.基本情報DataGridView)
        Me.Panel4.Controls.Add(Me.lbl1)
        Me.Panel4.Controls.Add(Me.明細情報DataGridView)
        Me.Panel4.Controls.Add(Me.lbl2)
        Me.Panel4.Controls.Add(Me.集計情報DataGridView)
        Me.Panel4.Controls.Add(Me.lbl3)
        Me.Panel4.Controls.Add(Me.社会福祉法人軽減額情報DataGridView)
        Me.Panel4.Controls.Add(Me.lbl4)
        Me.Panel4.Controls.Add(Me.特定入所者介護サービス費用情報DataGridView)
        Me.Panel4.Controls.Add(Me.lbl5)
        Me.Panel4.Controls.Add(Me.緊急時施設療養情報DataGridView)
        Me.Panel4.Controls.Add(Me.lbl6)
        Me.Panel4.Controls.Add(Me.特定診療費_特別療養費情報DataGridView)
        Me.Panel4.Controls.Add(Me.lbl7)
        Me.Panel4.Location = New System.Drawing.Point(6, -2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(998, 860)
        Me.Panel4.TabIndex = 21
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Blue
        Me.lbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.White
        Me.lbl1.Location = New System.Drawing.Point(23, 18)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(90, 23)
        Me.lbl1.TabIndex = 20
        Me.lbl1.Text = "　基本情報"
        '
        '基本情報DataGridView
        '
        Me.基本情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.基本情報DataGridView.DataSource = Me.基本情報BindingSource
        Me.基本情報DataGridView.Location = New System.Drawing.Point(26, 47)
        Me.基本情報DataGridView.Name = "基本情報DataGridView"
        Me.基本情報DataGridView.RowTemplate.Height = 21
        Me.基本情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.基本情報DataGridView.TabIndex = 21
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.Blue
        Me.lbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.White
        Me.lbl2.Location = New System.Drawing.Point(23, 138)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(90, 23)
        Me.lbl2.TabIndex = 20
        Me.lbl2.Text = "　明細情報"
        '
        '明細情報DataGridView
        '
        Me.明細情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細情報DataGridView.DataSource = Me.明細情報BindingSource
        Me.明細情報DataGridView.Location = New System.Drawing.Point(26, 167)
        Me.明細情報DataGridView.Name = "明細情報DataGridView"
        Me.明細情報DataGridView.RowTemplate.Height = 21
        Me.明細情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.明細情報DataGridView.TabIndex = 21
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.Blue
        Me.lbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.White
        Me.lbl3.Location = New System.Drawing.Point(23, 258)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(90, 23)
        Me.lbl3.TabIndex = 20
        Me.lbl3.Text = "　集計情報"
        '
        '集計情報DataGridView
        '
        Me.集計情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.集計情報DataGridView.DataSource = Me.集計情報BindingSource
        Me.集計情報DataGridView.Location = New System.Drawing.Point(26, 287)
        Me.集計情報DataGridView.Name = "集計情報DataGridView"
        Me.集計情報DataGridView.RowTemplate.Height = 21
        Me.集計情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.集計情報DataGridView.TabIndex = 21
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.Blue
        Me.lbl4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl4.ForeColor = System.Drawing.Color.White
        Me.lbl4.Location = New System.Drawing.Point(23, 378)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(202, 23)
        Me.lbl4.TabIndex = 20
        Me.lbl4.Text = "　社会福祉法人軽減額情報"
        '
        '社会福祉法人軽減額情報DataGridView
        '
        Me.社会福祉法人軽減額情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.社会福祉法人軽減額情報DataGridView.DataSource = Me.社会福祉法人軽減額情報BindingSource
        Me.社会福祉法人軽減額情報DataGridView.Location = New System.Drawing.Point(26, 407)
        Me.社会福祉法人軽減額情報DataGridView.Name = "社会福祉法人軽減額情報DataGridView"
        Me.社会福祉法人軽減額情報DataGridView.RowTemplate.Height = 21
        Me.社会福祉法人軽減額情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.社会福祉法人軽減額情報DataGridView.TabIndex = 21
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.Color.Blue
        Me.lbl5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl5.ForeColor = System.Drawing.Color.White
        Me.lbl5.Location = New System.Drawing.Point(23, 498)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(266, 23)
        Me.lbl5.TabIndex = 20
        Me.lbl5.Text = "　特定入所者介護サービス費用情報"
        '
        '特定入所者介護サービス費用情報DataGridView
        '
        Me.特定入所者介護サービス費用情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.特定入所者介護サービス費用情報DataGridView.DataSource = Me.特定入所者介護サービス費用情報BindingSource
        Me.特定入所者介護サービス費用情報DataGridView.Location = New System.Drawing.Point(26, 527)
        Me.特定入所者介護サービス費用情報DataGridView.Name = "特定入所者介護サービス費用情報DataGridView"
        Me.特定入所者介護サービス費用情報DataGridView.RowTemplate.Height = 21
        Me.特定入所者介護サービス費用情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.特定入所者介護サービス費用情報DataGridView.TabIndex = 21
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.Color.Blue
        Me.lbl6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl6.ForeColor = System.Drawing.Color.White
        Me.lbl6.Location = New System.Drawing.Point(23, 618)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(170, 23)
        Me.lbl6.TabIndex = 20
        Me.lbl6.Text = "　緊急時施設療養情報"
        '
        '緊急時施設療養情報DataGridView
        '
        Me.緊急時施設療養情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.緊急時施設療養情報DataGridView.DataSource = Me.緊急時施設療養情報BindingSource
        Me.緊急時施設療養情報DataGridView.Location = New System.Drawing.Point(26, 647)
        Me.緊急時施設療養情報DataGridView.Name = "緊急時施設療養情報DataGridView"
        Me.緊急時施設療養情報DataGridView.RowTemplate.Height = 21
        Me.緊急時施設療養情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.緊急時施設療養情報DataGridView.TabIndex = 21
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.Color.Blue
        Me.lbl7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl7.ForeColor = System.Drawing.Color.White
        Me.lbl7.Location = New System.Drawing.Point(23, 738)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(234, 23)
        Me.lbl7.TabIndex = 20
        Me.lbl7.Text = "　特定診療費・特別療養費情報"
        '
        '特定診療費_特別療養費情報DataGridView
        '
        Me.特定診療費_特別療養費情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.特定診療費_特別療養費情報DataGridView.DataSource = Me.特定診療費特別療養費情報BindingSource
        Me.特定診療費_特別療養費情報DataGridView.Location = New System.Drawing.Point(26, 767)
        Me.特定診療費_特別療養費情報DataGridView.Name = "特定診療費_特別療養費情報DataGridView"
        Me.特定診療費_特別療養費情報DataGridView.RowTemplate.Height = 21
        Me.特定診療費_特別療養費情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.特定診療費_特別療養費情報DataGridView.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "CSVファイル情報一覧（個人別）"
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '介護給付費請求書情報BindingSource
        '
        Me.介護給付費請求書情報BindingSource.DataMember = "介護給付費請求書情報"
        Me.介護給付費請求書情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求書情報TableAdapter
        '
        Me.介護給付費請求書情報TableAdapter.ClearBeforeFill = True
        '
        '介護給付費請求書別紙情報BindingSource
        '
        Me.介護給付費請求書別紙情報BindingSource.DataMember = "介護給付費請求書別紙情報"
        Me.介護給付費請求書別紙情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求書別紙情報TableAdapter
        '
        Me.介護給付費請求書別紙情報TableAdapter.ClearBeforeFill = True
        '
        '基本情報BindingSource
        '
        Me.基本情報BindingSource.DataMember = "基本情報"
        Me.基本情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '基本情報TableAdapter
        '
        Me.基本情報TableAdapter.ClearBeforeFill = True
        '
        '明細情報BindingSource
        '
        Me.明細情報BindingSource.DataMember = "明細情報"
        Me.明細情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '明細情報TableAdapter
        '
        Me.明細情報TableAdapter.ClearBeforeFill = True
        '
        '集計情報BindingSource
        '
        Me.集計情報BindingSource.DataMember = "集計情報"
        Me.集計情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '集計情報TableAdapter
        '
        Me.集計情報TableAdapter.ClearBeforeFill = True
        '
        '社会福祉法人軽減額情報BindingSource
        '
        Me.社会福祉法人軽減額情報BindingSource.DataMember = "社会福祉法人軽減額情報"
        Me.社会福祉法人軽減額情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '社会福祉法人軽減額情報TableAdapter
        '
        Me.社会福祉法人軽減額情報TableAdapter.ClearBeforeFill = True
        '
        '特定入所者介護サービス費用情報BindingSource
        '
        Me.特定入所者介護サービス費用情報BindingSource.DataMember = "特定入所者介護サービス費用情報"
        Me.特定入所者介護サービス費用情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '特定入所者介護サービス費用情報TableAdapter
        '
        Me.特定入所者介護サービス費用情報TableAdapter.ClearBeforeFill = True
        '
        '緊急時施設療養情報BindingSource
        '
        Me.緊急時施設療養情報BindingSource.DataMember = "緊急時施設療養情報"
        Me.緊急時施設療養情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '緊急時施設療養情報TableAdapter
        '
        Me.緊急時施設療養情報TableAdapter.ClearBeforeFill = True
        '
        '特定診療費特別療養費情報BindingSource
        '
        Me.特定診療費特別療養費情報BindingSource.DataMember = "特定診療費・特別療養費情報"
        Me.特定診療費特別療養費情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '特定診療費_特別療養費情報TableAdapter
        '
        Me.特定診療費_特別療養費情報TableAdapter.ClearBeforeFill = True
        '
        '介護予防日常生活支援総合事業請求書情報BindingSource
        '
        Me.介護予防日常生活支援総合事業請求書情報BindingSource.DataMember = "介護予防日常生活支援総合事業請求書情報"
        Me.介護予防日常生活支援総合事業請求書情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護予防日常生活支援総合事業請求書情報TableAdapter
        '
        Me.介護予防日常生活支援総合事業請求書情報TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.介護予防日常生活支援総合事業請求書情報TableAdapter = Me.介護予防日常生活支援総合事業請求書情報TableAdapter
        Me.TableAdapterManager.介護給付費請求書別紙情報TableAdapter = Me.介護給付費請求書別紙情報TableAdapter
        Me.TableAdapterManager.介護給付費請求書情報TableAdapter = Me.介護給付費請求書情報TableAdapter
        Me.TableAdapterManager.基本情報TableAdapter = Me.基本情報TableAdapter
        Me.TableAdapterManager.明細情報TableAdapter = Me.明細情報TableAdapter
        Me.TableAdapterManager.特定入所者介護サービス費用情報TableAdapter = Me.特定入所者介護サービス費用情報TableAdapter
        Me.TableAdapterManager.特定診療費_特別療養費情報TableAdapter = Me.特定診療費_特別療養費情報TableAdapter
        Me.TableAdapterManager.社会福祉法人軽減額情報TableAdapter = Me.社会福祉法人軽減額情報TableAdapter
        Me.TableAdapterManager.緊急時施設療養情報TableAdapter = Me.緊急時施設療養情報TableAdapter
        Me.TableAdapterManager.集計情報TableAdapter = Me.集計情報TableAdapter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(87, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "整理番号："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(87, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "実施年月："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(104, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 78
        Me.Label4.Text = "氏　名："
        '
        '整理番号
        '
        Me.整理番号.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.整理番号.Location = New System.Drawing.Point(159, 27)
        Me.整理番号.Name = "整理番号"
        Me.整理番号.Size = New System.Drawing.Size(34, 20)
        Me.整理番号.TabIndex = 79
        '
        '実施年月
        '
        Me.実施年月.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.実施年月.Location = New System.Drawing.Point(159, 53)
        Me.実施年月.Name = "実施年月"
        Me.実施年月.Size = New System.Drawing.Size(65, 20)
        Me.実施年月.TabIndex = 79
        '
        '氏名
        '
        Me.氏名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名.Location = New System.Drawing.Point(159, 80)
        Me.氏名.Name = "氏名"
        Me.氏名.Size = New System.Drawing.Size(117, 20)
        Me.氏名.TabIndex = 79
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(87, 130)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(603, 80)
        Me.Panel2.TabIndex = 85
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Blue
        Me.Panel3.Controls.Add(Me.lblCSVファイル)
        Me.Panel3.Location = New System.Drawing.Point(82, 125)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(603, 80)
        Me.Panel3.TabIndex = 86
        '
        'lblCSVファイル
        '
        Me.lblCSVファイル.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCSVファイル.ForeColor = System.Drawing.Color.White
        Me.lblCSVファイル.Location = New System.Drawing.Point(33, 16)
        Me.lblCSVファイル.Name = "lblCSVファイル"
        Me.lblCSVファイル.Size = New System.Drawing.Size(543, 49)
        Me.lblCSVファイル.TabIndex = 0
        Me.lblCSVファイル.Text = "表示中のタブのデータを「CSV形式で保存」ボタンでCSVファイルに保存します。"
        '
        'cmd保存
        '
        Me.cmd保存.Location = New System.Drawing.Point(922, 42)
        Me.cmd保存.Name = "cmd保存"
        Me.cmd保存.Size = New System.Drawing.Size(157, 40)
        Me.cmd保存.TabIndex = 82
        Me.cmd保存.Text = "CSV形式で保存"
        Me.cmd保存.UseVisualStyleBackColor = True
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Location = New System.Drawing.Point(922, 83)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New System.Drawing.Size(78, 40)
        Me.cmd閉じる.TabIndex = 83
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = True
        '
        'cmdヘルプ
        '
        Me.cmdヘルプ.Location = New System.Drawing.Point(1002, 83)
        Me.cmdヘルプ.Name = "cmdヘルプ"
        Me.cmdヘルプ.Size = New System.Drawing.Size(78, 40)
        Me.cmdヘルプ.TabIndex = 84
        Me.cmdヘルプ.Text = "ヘルプ"
        Me.cmdヘルプ.UseVisualStyleBackColor = True
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label18)
        Me.Panel238.Location = New System.Drawing.Point(699, 147)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(475, 25)
        Me.Panel238.TabIndex = 237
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
        Me.Panel239.Location = New System.Drawing.Point(703, 152)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(475, 25)
        Me.Panel239.TabIndex = 236
        '
        'CSV形式データ保存1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1186, 720)
        Me.Controls.Add(Me.Panel238)
        Me.Controls.Add(Me.Panel239)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.氏名)
        Me.Controls.Add(Me.cmdヘルプ)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.cmd保存)
        Me.Controls.Add(Me.実施年月)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.整理番号)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CSV形式データ保存1"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CSV形式データ保存"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.介護給付費請求書情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求書情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求書別紙情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求書別紙情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.基本情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.基本情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.集計情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.集計情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.社会福祉法人軽減額情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.社会福祉法人軽減額情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定入所者介護サービス費用情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定入所者介護サービス費用情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.緊急時施設療養情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.緊急時施設療養情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定診療費_特別療養費情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定診療費特別療養費情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業請求書情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
