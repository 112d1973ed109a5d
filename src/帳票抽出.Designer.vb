<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 帳票抽出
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(帳票抽出))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbo介護の種類 = New System.Windows.Forms.ComboBox()
        Me.サービス提供事業者BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cbo実施年月 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.氏名 = New System.Windows.Forms.TextBox()
        Me.共通項目BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.よみ = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.rdb介護給付 = New System.Windows.Forms.RadioButton()
        Me.rdb予防給付 = New System.Windows.Forms.RadioButton()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tglすべて = New System.Windows.Forms.RadioButton()
        Me.tglヤ = New System.Windows.Forms.RadioButton()
        Me.tglマ = New System.Windows.Forms.RadioButton()
        Me.tglハ = New System.Windows.Forms.RadioButton()
        Me.tglナ = New System.Windows.Forms.RadioButton()
        Me.tglタ = New System.Windows.Forms.RadioButton()
        Me.tglサ = New System.Windows.Forms.RadioButton()
        Me.tglカ = New System.Windows.Forms.RadioButton()
        Me.tglア = New System.Windows.Forms.RadioButton()
        Me.共通項目TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.共通項目TableAdapter()
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager()
        Me.サービス提供事業者TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.サービス提供事業者TableAdapter()
        Me.cbo帳票の種類 = New System.Windows.Forms.ComboBox()
        Me.cmd抽出 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel239 = New System.Windows.Forms.Panel()
        CType(Me.サービス提供事業者BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.共通項目BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel238.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(69, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 15)
        Me.Label2.TabIndex = 150
        Me.Label2.Text = "帳票の種類 ："
        '
        'cbo介護の種類
        '
        Me.cbo介護の種類.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "介護の種類", True))
        Me.cbo介護の種類.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo介護の種類.FormattingEnabled = True
        Me.cbo介護の種類.Location = New System.Drawing.Point(162, 167)
        Me.cbo介護の種類.Name = "cbo介護の種類"
        Me.cbo介護の種類.Size = New System.Drawing.Size(348, 23)
        Me.cbo介護の種類.TabIndex = 153
        '
        'サービス提供事業者BindingSource
        '
        Me.サービス提供事業者BindingSource.DataMember = "サービス提供事業者"
        Me.サービス提供事業者BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(69, 168)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(92, 15)
        Me.Label23.TabIndex = 151
        Me.Label23.Text = "介護の種類 ："
        '
        'cbo実施年月
        '
        Me.cbo実施年月.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.サービス提供事業者BindingSource, "実施年月", True))
        Me.cbo実施年月.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo実施年月.FormattingEnabled = True
        Me.cbo実施年月.Items.AddRange(New Object() {"H20.01", "H20.02", "H20.03", "H20.04", "H20.05", "H20.06", "H20.07", "H20.08", "H20.09", "H20.10", "H20.11", "H20.12", "H21.01", "H21.02", "H21.03", "H21.04", "H21.05", "H21.06", "H21.07", "H21.08", "H21.09", "H21.10", "H21.11", "H21.12", "H22.01", "H22.02", "H22.03", "H22.04", "H22.05", "H22.06", "H22.07", "H22.08", "H22.09", "H22.10", "H22.11", "H22.12", "H23.01", "H23.02", "H23.03", "H23.04", "H23.05", "H23.06", "H23.07", "H23.08", "H23.09", "H23.10", "H23.11", "H23.12", "H24.01", "H24.02", "H24.03", "H24.04", "H24.05", "H24.06", "H24.07", "H24.08", "H24.09", "H24.10", "H24.11", "H24.12", "H25.01", "H25.02", "H25.03", "H25.04", "H25.05", "H25.06", "H25.07", "H25.08", "H25.09", "H25.10", "H25.11", "H25.12", "H26.01", "H26.02", "H26.03", "H26.04", "H26.05", "H26.06", "H26.07", "H26.08", "H26.09", "H26.10", "H26.11", "H26.12", "H27.01", "H27.02", "H27.03", "H27.04", "H27.05", "H27.06", "H27.07", "H27.08", "H27.09", "H27.10", "H27.11", "H27.12", "H28.01", "H28.02", "H28.03", "H28.04", "H28.05", "H28.06", "H28.07", "H28.08", "H28.09", "H28.10", "H28.11", "H28.12", "H29.01", "H29.02", "H29.03", "H29.04", "H29.05", "H29.06", "H29.07", "H29.08", "H29.09", "H29.10", "H29.11", "H29.12", "H30.01", "H30.02", "H30.03", "H30.04", "H30.05", "H30.06", "H30.07", "H30.08", "H30.09", "H30.10", "H30.11", "H30.12", "H31.01", "H31.02", "H31.03", "H31.04", "H31.05", "H31.06", "H31.07", "H31.08", "H31.09", "H31.10", "H31.11", "H31.12", "H32.01", "H32.02", "H32.03", "H32.04", "H32.05", "H32.06", "H32.07", "H32.08", "H32.09", "H32.10", "H32.11", "H32.12", "H33.01", "H33.02", "H33.03", "H33.04", "H33.05", "H33.06", "H33.07", "H33.08", "H33.09", "H33.10", "H33.11", "H33.12", "H34.01", "H34.02", "H34.03", "H34.04", "H34.05", "H34.06", "H34.07", "H34.08", "H34.09", "H34.10", "H34.11", "H34.12", "H35.01", "H35.02", "H35.03", "H35.04", "H35.05", "H35.06", "H35.07", "H35.08", "H35.09", "H35.10", "H35.11", "H35.12", "H36.01", "H36.02", "H36.03", "H36.04", "H36.05", "H36.06", "H36.07", "H36.08", "H36.09", "H36.10", "H36.11", "H36.12", "H37.01", "H37.02", "H37.03", "H37.04", "H37.05", "H37.06", "H37.07", "H37.08", "H37.09", "H37.10", "H37.11", "H37.12", "H38.01", "H38.02", "H38.03", "H38.04", "H38.05", "H38.06", "H38.07", "H38.08", "H38.09", "H38.10", "H38.11", "H38.12", "H39.01", "H39.02", "H39.03", "H39.04", "H39.05", "H39.06", "H39.07", "H39.08", "H39.09", "H39.10", "H39.11", "H39.12"})
        Me.cbo実施年月.Location = New System.Drawing.Point(162, 139)
        Me.cbo実施年月.Name = "cbo実施年月"
        Me.cbo実施年月.Size = New System.Drawing.Size(70, 23)
        Me.cbo実施年月.TabIndex = 149
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(79, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 15)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "実施年月 ："
        '
        '氏名
        '
        Me.氏名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "氏名", True))
        Me.氏名.Font = New System.Drawing.Font("HG正楷書体-PRO", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.氏名.Location = New System.Drawing.Point(132, 98)
        Me.氏名.Name = "氏名"
        Me.氏名.Size = New System.Drawing.Size(155, 28)
        Me.氏名.TabIndex = 146
        '
        '共通項目BindingSource
        '
        Me.共通項目BindingSource.DataMember = "共通項目"
        Me.共通項目BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(76, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 145
        Me.Label4.Text = "氏名 ："
        '
        'よみ
        '
        Me.よみ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "よみ", True))
        Me.よみ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.よみ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.よみ.Location = New System.Drawing.Point(132, 75)
        Me.よみ.Name = "よみ"
        Me.よみ.Size = New System.Drawing.Size(155, 22)
        Me.よみ.TabIndex = 147
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(84, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "よみ ："
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(212, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 143
        Me.Label11.Text = "事業所登録"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Purple
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.rdb介護給付)
        Me.Panel10.Controls.Add(Me.rdb予防給付)
        Me.Panel10.Location = New System.Drawing.Point(132, 24)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(228, 35)
        Me.Panel10.TabIndex = 142
        '
        'rdb介護給付
        '
        Me.rdb介護給付.AutoSize = True
        Me.rdb介護給付.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb介護給付.ForeColor = System.Drawing.Color.White
        Me.rdb介護給付.Location = New System.Drawing.Point(129, 5)
        Me.rdb介護給付.Name = "rdb介護給付"
        Me.rdb介護給付.Size = New System.Drawing.Size(77, 17)
        Me.rdb介護給付.TabIndex = 1
        Me.rdb介護給付.TabStop = True
        Me.rdb介護給付.Text = "介護給付"
        Me.rdb介護給付.UseVisualStyleBackColor = True
        '
        'rdb予防給付
        '
        Me.rdb予防給付.AutoSize = True
        Me.rdb予防給付.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdb予防給付.ForeColor = System.Drawing.Color.White
        Me.rdb予防給付.Location = New System.Drawing.Point(20, 5)
        Me.rdb予防給付.Name = "rdb予防給付"
        Me.rdb予防給付.Size = New System.Drawing.Size(77, 17)
        Me.rdb予防給付.TabIndex = 0
        Me.rdb予防給付.TabStop = True
        Me.rdb予防給付.Text = "予防給付"
        Me.rdb予防給付.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.Blue
        Me.TextBox10.ForeColor = System.Drawing.Color.White
        Me.TextBox10.Location = New System.Drawing.Point(330, 75)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(73, 19)
        Me.TextBox10.TabIndex = 141
        Me.TextBox10.Text = "　氏名検索"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.tglすべて)
        Me.Panel4.Controls.Add(Me.tglヤ)
        Me.Panel4.Controls.Add(Me.tglマ)
        Me.Panel4.Controls.Add(Me.tglハ)
        Me.Panel4.Controls.Add(Me.tglナ)
        Me.Panel4.Controls.Add(Me.tglタ)
        Me.Panel4.Controls.Add(Me.tglサ)
        Me.Panel4.Controls.Add(Me.tglカ)
        Me.Panel4.Controls.Add(Me.tglア)
        Me.Panel4.Location = New System.Drawing.Point(316, 85)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(256, 41)
        Me.Panel4.TabIndex = 140
        '
        'tglすべて
        '
        Me.tglすべて.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglすべて.BackColor = System.Drawing.Color.Blue
        Me.tglすべて.ForeColor = System.Drawing.Color.White
        Me.tglすべて.Location = New System.Drawing.Point(201, 9)
        Me.tglすべて.Name = "tglすべて"
        Me.tglすべて.Size = New System.Drawing.Size(44, 22)
        Me.tglすべて.TabIndex = 7
        Me.tglすべて.TabStop = True
        Me.tglすべて.Text = "すべて"
        Me.tglすべて.UseVisualStyleBackColor = False
        '
        'tglヤ
        '
        Me.tglヤ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglヤ.AutoSize = True
        Me.tglヤ.BackColor = System.Drawing.Color.Blue
        Me.tglヤ.ForeColor = System.Drawing.Color.White
        Me.tglヤ.Location = New System.Drawing.Point(176, 9)
        Me.tglヤ.Name = "tglヤ"
        Me.tglヤ.Size = New System.Drawing.Size(25, 22)
        Me.tglヤ.TabIndex = 6
        Me.tglヤ.TabStop = True
        Me.tglヤ.Text = "ヤ"
        Me.tglヤ.UseVisualStyleBackColor = False
        '
        'tglマ
        '
        Me.tglマ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglマ.AutoSize = True
        Me.tglマ.BackColor = System.Drawing.Color.Blue
        Me.tglマ.ForeColor = System.Drawing.Color.White
        Me.tglマ.Location = New System.Drawing.Point(153, 9)
        Me.tglマ.Name = "tglマ"
        Me.tglマ.Size = New System.Drawing.Size(24, 22)
        Me.tglマ.TabIndex = 9
        Me.tglマ.TabStop = True
        Me.tglマ.Text = "マ"
        Me.tglマ.UseVisualStyleBackColor = False
        '
        'tglハ
        '
        Me.tglハ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglハ.AutoSize = True
        Me.tglハ.BackColor = System.Drawing.Color.Blue
        Me.tglハ.ForeColor = System.Drawing.Color.White
        Me.tglハ.Location = New System.Drawing.Point(129, 9)
        Me.tglハ.Name = "tglハ"
        Me.tglハ.Size = New System.Drawing.Size(25, 22)
        Me.tglハ.TabIndex = 8
        Me.tglハ.TabStop = True
        Me.tglハ.Text = "ハ"
        Me.tglハ.UseVisualStyleBackColor = False
        '
        'tglナ
        '
        Me.tglナ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglナ.AutoSize = True
        Me.tglナ.BackColor = System.Drawing.Color.Blue
        Me.tglナ.ForeColor = System.Drawing.Color.White
        Me.tglナ.Location = New System.Drawing.Point(106, 9)
        Me.tglナ.Name = "tglナ"
        Me.tglナ.Size = New System.Drawing.Size(25, 22)
        Me.tglナ.TabIndex = 5
        Me.tglナ.TabStop = True
        Me.tglナ.Text = "ナ"
        Me.tglナ.UseVisualStyleBackColor = False
        '
        'tglタ
        '
        Me.tglタ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglタ.AutoSize = True
        Me.tglタ.BackColor = System.Drawing.Color.Blue
        Me.tglタ.ForeColor = System.Drawing.Color.White
        Me.tglタ.Location = New System.Drawing.Point(83, 9)
        Me.tglタ.Name = "tglタ"
        Me.tglタ.Size = New System.Drawing.Size(23, 22)
        Me.tglタ.TabIndex = 2
        Me.tglタ.TabStop = True
        Me.tglタ.Text = "タ"
        Me.tglタ.UseVisualStyleBackColor = False
        '
        'tglサ
        '
        Me.tglサ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglサ.AutoSize = True
        Me.tglサ.BackColor = System.Drawing.Color.Blue
        Me.tglサ.ForeColor = System.Drawing.Color.White
        Me.tglサ.Location = New System.Drawing.Point(60, 9)
        Me.tglサ.Name = "tglサ"
        Me.tglサ.Size = New System.Drawing.Size(25, 22)
        Me.tglサ.TabIndex = 1
        Me.tglサ.TabStop = True
        Me.tglサ.Text = "サ"
        Me.tglサ.UseVisualStyleBackColor = False
        '
        'tglカ
        '
        Me.tglカ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglカ.AutoSize = True
        Me.tglカ.BackColor = System.Drawing.Color.Blue
        Me.tglカ.ForeColor = System.Drawing.Color.White
        Me.tglカ.Location = New System.Drawing.Point(36, 9)
        Me.tglカ.Name = "tglカ"
        Me.tglカ.Size = New System.Drawing.Size(24, 22)
        Me.tglカ.TabIndex = 4
        Me.tglカ.TabStop = True
        Me.tglカ.Text = "カ"
        Me.tglカ.UseVisualStyleBackColor = False
        '
        'tglア
        '
        Me.tglア.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglア.AutoSize = True
        Me.tglア.BackColor = System.Drawing.Color.Blue
        Me.tglア.ForeColor = System.Drawing.Color.White
        Me.tglア.Location = New System.Drawing.Point(12, 9)
        Me.tglア.Name = "tglア"
        Me.tglア.Size = New System.Drawing.Size(24, 22)
        Me.tglア.TabIndex = 3
        Me.tglア.TabStop = True
        Me.tglア.Text = "ア"
        Me.tglア.UseVisualStyleBackColor = False
        '
        '共通項目TableAdapter
        '
        Me.共通項目TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.LoginTableAdapter = Nothing
        Me.TableAdapterManager.Switchboard_ItemsTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.zstblDeleteOrderTableAdapter = Nothing
        Me.TableAdapterManager.zstblPreloadFormsTableAdapter = Nothing
        Me.TableAdapterManager.サービス提供事業者TableAdapter = Me.サービス提供事業者TableAdapter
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
        Me.TableAdapterManager.公費給付TableAdapter = Nothing
        Me.TableAdapterManager.共通項目TableAdapter = Me.共通項目TableAdapter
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
        'サービス提供事業者TableAdapter
        '
        Me.サービス提供事業者TableAdapter.ClearBeforeFill = True
        '
        'cbo帳票の種類
        '
        Me.cbo帳票の種類.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo帳票の種類.FormattingEnabled = True
        Me.cbo帳票の種類.Location = New System.Drawing.Point(162, 195)
        Me.cbo帳票の種類.Name = "cbo帳票の種類"
        Me.cbo帳票の種類.Size = New System.Drawing.Size(173, 23)
        Me.cbo帳票の種類.TabIndex = 152
        '
        'cmd抽出
        '
        Me.cmd抽出.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd抽出.Location = New System.Drawing.Point(22, 281)
        Me.cmd抽出.Name = "cmd抽出"
        Me.cmd抽出.Size = New System.Drawing.Size(79, 35)
        Me.cmd抽出.TabIndex = 156
        Me.cmd抽出.Text = "抽　　出"
        Me.cmd抽出.UseVisualStyleBackColor = True
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd閉じる.Location = New System.Drawing.Point(189, 281)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New System.Drawing.Size(77, 35)
        Me.cmd閉じる.TabIndex = 155
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdHelp.Location = New System.Drawing.Point(107, 281)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(76, 35)
        Me.cmdHelp.TabIndex = 155
        Me.cmdHelp.Text = "ヘルプ"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label18)
        Me.Panel238.Location = New System.Drawing.Point(132, 235)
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
        Me.Panel239.Location = New System.Drawing.Point(136, 240)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(475, 25)
        Me.Panel239.TabIndex = 238
        '
        '帳票抽出
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 335)
        Me.Controls.Add(Me.Panel238)
        Me.Controls.Add(Me.Panel239)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.cmd抽出)
        Me.Controls.Add(Me.cbo帳票の種類)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbo介護の種類)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.cbo実施年月)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.氏名)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.よみ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.Panel4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "帳票抽出"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "帳票抽出"
        CType(Me.サービス提供事業者BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.共通項目BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbo介護の種類 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbo実施年月 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 氏名 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents よみ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents rdb介護給付 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb予防給付 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tglすべて As System.Windows.Forms.RadioButton
    Friend WithEvents tglヤ As System.Windows.Forms.RadioButton
    Friend WithEvents tglマ As System.Windows.Forms.RadioButton
    Friend WithEvents tglハ As System.Windows.Forms.RadioButton
    Friend WithEvents tglナ As System.Windows.Forms.RadioButton
    Friend WithEvents tglタ As System.Windows.Forms.RadioButton
    Friend WithEvents tglサ As System.Windows.Forms.RadioButton
    Friend WithEvents tglカ As System.Windows.Forms.RadioButton
    Friend WithEvents tglア As System.Windows.Forms.RadioButton
    Friend WithEvents 介護給付費請求業務_H27FYTrialDataSet As VALLATO.介護給付費請求業務_H27FYTrialDataSet
    Friend WithEvents 共通項目BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 共通項目TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.共通項目TableAdapter
    Friend WithEvents TableAdapterManager As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager
    Friend WithEvents サービス提供事業者TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.サービス提供事業者TableAdapter
    Friend WithEvents サービス提供事業者BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents cbo帳票の種類 As System.Windows.Forms.ComboBox
    Friend WithEvents cmd抽出 As System.Windows.Forms.Button
    Friend WithEvents cmd閉じる As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents Panel238 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel239 As System.Windows.Forms.Panel
End Class
