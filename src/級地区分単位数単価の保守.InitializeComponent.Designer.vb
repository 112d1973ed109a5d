Partial Class 級地区分単位数単価の保守
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(級地区分単位数単価の保守))
        Me.級地区分BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.級地区分TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.級地区分TableAdapter()
        Me.級地区分BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.級地区分BindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.txtサービス種類 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txt7級地 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtその他 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt6級地 = New System.Windows.Forms.TextBox()
        Me.txt4級地 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt5級地 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt3級地 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt2級地 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt1級地 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.地域区分BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.地域区分TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.地域区分TableAdapter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt郵便番号 = New System.Windows.Forms.MaskedTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cbo地域区分 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt地域区分 = New System.Windows.Forms.TextBox()
        Me.txt適用地域1 = New System.Windows.Forms.TextBox()
        Me.txt適用地域 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.opt町名検索 = New System.Windows.Forms.RadioButton()
        Me.opt県名検索 = New System.Windows.Forms.RadioButton()
        Me.opt市名検索 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tglすべて = New System.Windows.Forms.RadioButton()
        Me.tglや = New System.Windows.Forms.RadioButton()
        Me.tglま = New System.Windows.Forms.RadioButton()
        Me.tglは = New System.Windows.Forms.RadioButton()
        Me.tglな = New System.Windows.Forms.RadioButton()
        Me.tglた = New System.Windows.Forms.RadioButton()
        Me.tglさ = New System.Windows.Forms.RadioButton()
        Me.tglか = New System.Windows.Forms.RadioButton()
        Me.tglあ = New System.Windows.Forms.RadioButton()
        Me.lst町名 = New System.Windows.Forms.ListBox()
        Me.lst県名 = New System.Windows.Forms.ListBox()
        Me.lst市名 = New System.Windows.Forms.ListBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.地域区分DataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.cmdヘルプ = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.cmd更新 = New System.Windows.Forms.Button()
        CType(Me.級地区分BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.級地区分BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.級地区分BindingNavigator.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.地域区分BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ShapeContainer2.SuspendLayout()
        CType(Me.地域区分DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel238.SuspendLayout()
        Me.SuspendLayout()
        '
        '級地区分BindingSource
        '
        Me.級地区分BindingSource.DataMember = "級地区分"
        Me.級地区分BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '級地区分TableAdapter
        '
        Me.級地区分TableAdapter.ClearBeforeFill = True
        '
        '級地区分BindingNavigator
        '
        Me.級地区分BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.級地区分BindingNavigator.BindingSource = Me.級地区分BindingSource
        Me.級地区分BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.級地区分BindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.級地区分BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.級地区分BindingNavigatorSaveItem})
        Me.級地区分BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.級地区分BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.級地区分BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.級地区分BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.級地区分BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.級地区分BindingNavigator.Name = "級地区分BindingNavigator"
        Me.級地区分BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.級地区分BindingNavigator.Size = New System.Drawing.Size(991, 25)
        Me.級地区分BindingNavigator.TabIndex = 56
        Me.級地区分BindingNavigator.Text = "BindingNavigator1"
        Me.級地区分BindingNavigator.Visible = False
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
        '級地区分BindingNavigatorSaveItem
        '
        Me.級地区分BindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.級地区分BindingNavigatorSaveItem.Image = CType(resources.GetObject("級地区分BindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.級地区分BindingNavigatorSaveItem.Name = "級地区分BindingNavigatorSaveItem"
        Me.級地区分BindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.級地区分BindingNavigatorSaveItem.Text = "データの保存"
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
        Me.TableAdapterManager.種類支給限度基準額TableAdapter = Nothing
        Me.TableAdapterManager.種類支給限度額TableAdapter = Nothing
        Me.TableAdapterManager.級地区分1TableAdapter = Nothing
        Me.TableAdapterManager.級地区分2TableAdapter = Nothing
        Me.TableAdapterManager.級地区分TableAdapter = Me.級地区分TableAdapter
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
        'txtサービス種類
        '
        Me.txtサービス種類.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtサービス種類.Location = New System.Drawing.Point(443, 22)
        Me.txtサービス種類.Name = "txtサービス種類"
        Me.HelpProvider1.SetShowHelp(Me.txtサービス種類, True)
        Me.txtサービス種類.Size = New System.Drawing.Size(332, 23)
        Me.txtサービス種類.TabIndex = 61
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.MintCream
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.txt7級地)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.txtその他)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.txt6級地)
        Me.Panel4.Controls.Add(Me.txt4級地)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.txt5級地)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.txt3級地)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txt2級地)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.txt1級地)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Location = New System.Drawing.Point(368, 65)
        Me.Panel4.Name = "Panel4"
        Me.HelpProvider1.SetShowHelp(Me.Panel4, True)
        Me.Panel4.Size = New System.Drawing.Size(523, 87)
        Me.Panel4.TabIndex = 58
        '
        'txt7級地
        '
        Me.txt7級地.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt7級地.Location = New System.Drawing.Point(428, 17)
        Me.txt7級地.Name = "txt7級地"
        Me.txt7級地.Size = New System.Drawing.Size(51, 23)
        Me.txt7級地.TabIndex = 1
        Me.txt7級地.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(370, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "7級地："
        '
        'txtその他
        '
        Me.txtその他.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtその他.Location = New System.Drawing.Point(428, 50)
        Me.txtその他.Name = "txtその他"
        Me.txtその他.Size = New System.Drawing.Size(51, 23)
        Me.txtその他.TabIndex = 1
        Me.txtその他.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(370, 54)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "その他："
        '
        'txt6級地
        '
        Me.txt6級地.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt6級地.Location = New System.Drawing.Point(309, 50)
        Me.txt6級地.Name = "txt6級地"
        Me.txt6級地.Size = New System.Drawing.Size(51, 23)
        Me.txt6級地.TabIndex = 1
        Me.txt6級地.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt4級地
        '
        Me.txt4級地.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt4級地.Location = New System.Drawing.Point(191, 47)
        Me.txt4級地.Name = "txt4級地"
        Me.txt4級地.Size = New System.Drawing.Size(51, 23)
        Me.txt4級地.TabIndex = 1
        Me.txt4級地.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(255, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "6級地："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(137, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "4級地："
        '
        'txt5級地
        '
        Me.txt5級地.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt5級地.Location = New System.Drawing.Point(309, 17)
        Me.txt5級地.Name = "txt5級地"
        Me.txt5級地.Size = New System.Drawing.Size(51, 23)
        Me.txt5級地.TabIndex = 1
        Me.txt5級地.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(255, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "5級地："
        '
        'txt3級地
        '
        Me.txt3級地.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt3級地.Location = New System.Drawing.Point(191, 14)
        Me.txt3級地.Name = "txt3級地"
        Me.txt3級地.Size = New System.Drawing.Size(51, 23)
        Me.txt3級地.TabIndex = 1
        Me.txt3級地.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(137, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "3級地："
        '
        'txt2級地
        '
        Me.txt2級地.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt2級地.Location = New System.Drawing.Point(73, 50)
        Me.txt2級地.Name = "txt2級地"
        Me.txt2級地.Size = New System.Drawing.Size(51, 23)
        Me.txt2級地.TabIndex = 1
        Me.txt2級地.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(17, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "2級地："
        '
        'txt1級地
        '
        Me.txt1級地.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt1級地.Location = New System.Drawing.Point(73, 17)
        Me.txt1級地.Name = "txt1級地"
        Me.txt1級地.Size = New System.Drawing.Size(51, 23)
        Me.txt1級地.TabIndex = 1
        Me.txt1級地.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(17, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "1級地："
        '
        '地域区分BindingSource
        '
        Me.地域区分BindingSource.DataMember = "地域区分"
        Me.地域区分BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '地域区分TableAdapter
        '
        Me.地域区分TableAdapter.ClearBeforeFill = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Control
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.txt郵便番号)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.cbo地域区分)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.txt地域区分)
        Me.Panel3.Controls.Add(Me.txt適用地域1)
        Me.Panel3.Controls.Add(Me.txt適用地域)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.ShapeContainer1)
        Me.Panel3.Location = New System.Drawing.Point(20, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(953, 239)
        Me.Panel3.TabIndex = 80
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Info
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Location = New System.Drawing.Point(608, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(326, 41)
        Me.Panel6.TabIndex = 62
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(5, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(319, 24)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "郵便番号が不明の時は、下の地名を順に検索し、「町名」をクリック" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "すると、該当する地域区分及び「〒番号」が表示されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(500, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 32)
        Me.Button1.TabIndex = 61
        Me.Button1.Text = "〒⇒地域区分"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txt郵便番号
        '
        Me.txt郵便番号.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt郵便番号.Location = New System.Drawing.Point(421, 15)
        Me.txt郵便番号.Mask = "000-0000"
        Me.txt郵便番号.Name = "txt郵便番号"
        Me.txt郵便番号.Size = New System.Drawing.Size(73, 23)
        Me.txt郵便番号.TabIndex = 60
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(377, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 16)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "〒："
        '
        'cbo地域区分
        '
        Me.cbo地域区分.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo地域区分.FormattingEnabled = True
        Me.cbo地域区分.Items.AddRange(New Object() {"1級地", "2級地", "3級地", "4級地", "5級地", "6級地", "7級地", "その他"})
        Me.cbo地域区分.Location = New System.Drawing.Point(266, 149)
        Me.cbo地域区分.Name = "cbo地域区分"
        Me.cbo地域区分.Size = New System.Drawing.Size(81, 24)
        Me.cbo地域区分.TabIndex = 58
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(277, 77)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "地域区分"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(166, 77)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 57
        Me.Label17.Text = "適用地域"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(42, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 19)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "新："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(42, 105)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 19)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "現："
        '
        'txt地域区分
        '
        Me.txt地域区分.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地域区分.Location = New System.Drawing.Point(266, 102)
        Me.txt地域区分.Name = "txt地域区分"
        Me.txt地域区分.Size = New System.Drawing.Size(67, 23)
        Me.txt地域区分.TabIndex = 55
        '
        'txt適用地域1
        '
        Me.txt適用地域1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt適用地域1.Location = New System.Drawing.Point(101, 148)
        Me.txt適用地域1.Name = "txt適用地域1"
        Me.txt適用地域1.Size = New System.Drawing.Size(159, 23)
        Me.txt適用地域1.TabIndex = 55
        '
        'txt適用地域
        '
        Me.txt適用地域.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt適用地域.Location = New System.Drawing.Point(101, 102)
        Me.txt適用地域.Name = "txt適用地域"
        Me.txt適用地域.Size = New System.Drawing.Size(159, 23)
        Me.txt適用地域.TabIndex = 55
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.lst町名)
        Me.GroupBox1.Controls.Add(Me.lst県名)
        Me.GroupBox1.Controls.Add(Me.lst市名)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(368, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(567, 178)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "　〒番号不明"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.opt町名検索)
        Me.Panel5.Controls.Add(Me.opt県名検索)
        Me.Panel5.Controls.Add(Me.opt市名検索)
        Me.Panel5.Location = New System.Drawing.Point(12, 124)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(237, 44)
        Me.Panel5.TabIndex = 28
        '
        'opt町名検索
        '
        Me.opt町名検索.AutoSize = True
        Me.opt町名検索.ForeColor = System.Drawing.Color.Blue
        Me.opt町名検索.Location = New System.Drawing.Point(158, 13)
        Me.opt町名検索.Name = "opt町名検索"
        Me.opt町名検索.Size = New System.Drawing.Size(71, 16)
        Me.opt町名検索.TabIndex = 4
        Me.opt町名検索.TabStop = True
        Me.opt町名検索.Text = "町名検索"
        Me.opt町名検索.UseVisualStyleBackColor = True
        '
        'opt県名検索
        '
        Me.opt県名検索.AutoSize = True
        Me.opt県名検索.ForeColor = System.Drawing.Color.Blue
        Me.opt県名検索.Location = New System.Drawing.Point(8, 12)
        Me.opt県名検索.Name = "opt県名検索"
        Me.opt県名検索.Size = New System.Drawing.Size(71, 16)
        Me.opt県名検索.TabIndex = 3
        Me.opt県名検索.TabStop = True
        Me.opt県名検索.Text = "県名検索"
        Me.opt県名検索.UseVisualStyleBackColor = True
        '
        'opt市名検索
        '
        Me.opt市名検索.AutoSize = True
        Me.opt市名検索.ForeColor = System.Drawing.Color.Blue
        Me.opt市名検索.Location = New System.Drawing.Point(82, 12)
        Me.opt市名検索.Name = "opt市名検索"
        Me.opt市名検索.Size = New System.Drawing.Size(71, 16)
        Me.opt市名検索.TabIndex = 2
        Me.opt市名検索.TabStop = True
        Me.opt市名検索.Text = "市名検索"
        Me.opt市名検索.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tglすべて)
        Me.GroupBox2.Controls.Add(Me.tglや)
        Me.GroupBox2.Controls.Add(Me.tglま)
        Me.GroupBox2.Controls.Add(Me.tglは)
        Me.GroupBox2.Controls.Add(Me.tglな)
        Me.GroupBox2.Controls.Add(Me.tglた)
        Me.GroupBox2.Controls.Add(Me.tglさ)
        Me.GroupBox2.Controls.Add(Me.tglか)
        Me.GroupBox2.Controls.Add(Me.tglあ)
        Me.GroupBox2.Location = New System.Drawing.Point(255, 124)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 44)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        '
        'tglすべて
        '
        Me.tglすべて.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglすべて.AutoSize = True
        Me.tglすべて.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglすべて.Location = New System.Drawing.Point(237, 13)
        Me.tglすべて.Name = "tglすべて"
        Me.tglすべて.Size = New System.Drawing.Size(54, 25)
        Me.tglすべて.TabIndex = 8
        Me.tglすべて.TabStop = True
        Me.tglすべて.Text = "すべて"
        Me.tglすべて.UseVisualStyleBackColor = True
        '
        'tglや
        '
        Me.tglや.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglや.AutoSize = True
        Me.tglや.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglや.Location = New System.Drawing.Point(205, 13)
        Me.tglや.Name = "tglや"
        Me.tglや.Size = New System.Drawing.Size(30, 25)
        Me.tglや.TabIndex = 7
        Me.tglや.TabStop = True
        Me.tglや.Text = "や"
        Me.tglや.UseVisualStyleBackColor = True
        '
        'tglま
        '
        Me.tglま.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglま.AutoSize = True
        Me.tglま.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglま.Location = New System.Drawing.Point(177, 13)
        Me.tglま.Name = "tglま"
        Me.tglま.Size = New System.Drawing.Size(28, 25)
        Me.tglま.TabIndex = 6
        Me.tglま.TabStop = True
        Me.tglま.Text = "ま"
        Me.tglま.UseVisualStyleBackColor = True
        '
        'tglは
        '
        Me.tglは.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglは.AutoSize = True
        Me.tglは.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglは.Location = New System.Drawing.Point(147, 13)
        Me.tglは.Name = "tglは"
        Me.tglは.Size = New System.Drawing.Size(30, 25)
        Me.tglは.TabIndex = 5
        Me.tglは.TabStop = True
        Me.tglは.Text = "は"
        Me.tglは.UseVisualStyleBackColor = True
        '
        'tglな
        '
        Me.tglな.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglな.AutoSize = True
        Me.tglな.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglな.Location = New System.Drawing.Point(117, 13)
        Me.tglな.Name = "tglな"
        Me.tglな.Size = New System.Drawing.Size(30, 25)
        Me.tglな.TabIndex = 4
        Me.tglな.Text = "な"
        Me.tglな.UseVisualStyleBackColor = True
        '
        'tglた
        '
        Me.tglた.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglた.AutoSize = True
        Me.tglた.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglた.Location = New System.Drawing.Point(89, 13)
        Me.tglた.Name = "tglた"
        Me.tglた.Size = New System.Drawing.Size(29, 25)
        Me.tglた.TabIndex = 3
        Me.tglた.TabStop = True
        Me.tglた.Text = "た"
        Me.tglた.UseVisualStyleBackColor = True
        '
        'tglさ
        '
        Me.tglさ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglさ.AutoSize = True
        Me.tglさ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglさ.Location = New System.Drawing.Point(62, 13)
        Me.tglさ.Name = "tglさ"
        Me.tglさ.Size = New System.Drawing.Size(27, 25)
        Me.tglさ.TabIndex = 2
        Me.tglさ.TabStop = True
        Me.tglさ.Text = "さ"
        Me.tglさ.UseVisualStyleBackColor = True
        '
        'tglか
        '
        Me.tglか.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglか.AutoSize = True
        Me.tglか.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglか.Location = New System.Drawing.Point(34, 13)
        Me.tglか.Name = "tglか"
        Me.tglか.Size = New System.Drawing.Size(29, 25)
        Me.tglか.TabIndex = 1
        Me.tglか.TabStop = True
        Me.tglか.Text = "か"
        Me.tglか.UseVisualStyleBackColor = True
        '
        'tglあ
        '
        Me.tglあ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglあ.AutoSize = True
        Me.tglあ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tglあ.Location = New System.Drawing.Point(5, 13)
        Me.tglあ.Name = "tglあ"
        Me.tglあ.Size = New System.Drawing.Size(29, 25)
        Me.tglあ.TabIndex = 0
        Me.tglあ.TabStop = True
        Me.tglあ.Text = "あ"
        Me.tglあ.UseVisualStyleBackColor = True
        '
        'lst町名
        '
        Me.lst町名.FormattingEnabled = True
        Me.lst町名.ItemHeight = 12
        Me.lst町名.Location = New System.Drawing.Point(392, 30)
        Me.lst町名.Name = "lst町名"
        Me.lst町名.Size = New System.Drawing.Size(138, 88)
        Me.lst町名.TabIndex = 25
        '
        'lst県名
        '
        Me.lst県名.FormattingEnabled = True
        Me.lst県名.ItemHeight = 12
        Me.lst県名.Location = New System.Drawing.Point(131, 30)
        Me.lst県名.Name = "lst県名"
        Me.lst県名.Size = New System.Drawing.Size(98, 88)
        Me.lst県名.TabIndex = 24
        '
        'lst市名
        '
        Me.lst市名.FormattingEnabled = True
        Me.lst市名.ItemHeight = 12
        Me.lst市名.Location = New System.Drawing.Point(242, 30)
        Me.lst市名.Name = "lst市名"
        Me.lst市名.Size = New System.Drawing.Size(133, 88)
        Me.lst市名.TabIndex = 23
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(136, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(71, 12)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "都道府県名："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(394, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "町名："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(249, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "市名："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(108, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 12)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "地域区分の保守"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel7.Location = New System.Drawing.Point(611, 9)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(326, 41)
        Me.Panel7.TabIndex = 62
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(949, 235)
        Me.ShapeContainer1.TabIndex = 63
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineShape2.Name = "LineShape1"
        Me.LineShape2.X1 = 10
        Me.LineShape2.X2 = 200
        Me.LineShape2.Y1 = 45
        Me.LineShape2.Y2 = 45
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 12
        Me.LineShape1.X2 = 200
        Me.LineShape1.Y1 = 42
        Me.LineShape1.Y2 = 42
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtサービス種類)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.cmdPrevious)
        Me.Panel1.Controls.Add(Me.cmdNext)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.ShapeContainer2)
        Me.Panel1.Location = New System.Drawing.Point(20, 261)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(953, 326)
        Me.Panel1.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(832, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 12)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "単位：　円"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Blue
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(322, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 16)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "　サービス種類："
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Blue
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(383, 57)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(131, 19)
        Me.TextBox4.TabIndex = 59
        Me.TextBox4.Text = "　級地区分単位数単価"
        '
        'cmdPrevious
        '
        Me.cmdPrevious.Location = New System.Drawing.Point(864, 162)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.Size = New System.Drawing.Size(27, 24)
        Me.cmdPrevious.TabIndex = 56
        Me.cmdPrevious.Text = "▲"
        Me.cmdPrevious.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(864, 186)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(27, 24)
        Me.cmdNext.TabIndex = 57
        Me.cmdNext.Text = "▼"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(658, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(99, 12)
        Me.Label19.TabIndex = 53
        Me.Label19.Text = "単位数単価の保守"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.AutoScroll = True
        Me.ShapeContainer2.Controls.Add(Me.地域区分DataGridView)
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3})
        Me.ShapeContainer2.Size = New System.Drawing.Size(949, 322)
        Me.ShapeContainer2.TabIndex = 64
        Me.ShapeContainer2.TabStop = False
        '
        '地域区分DataGridView
        '
        Me.地域区分DataGridView.AutoGenerateColumns = False
        Me.地域区分DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.地域区分DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.地域区分DataGridView.DataSource = Me.地域区分BindingSource
        Me.地域区分DataGridView.Location = New System.Drawing.Point(51, 161)
        Me.地域区分DataGridView.Name = "地域区分DataGridView"
        Me.地域区分DataGridView.RowTemplate.Height = 21
        Me.地域区分DataGridView.Size = New System.Drawing.Size(807, 158)
        Me.地域区分DataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "サービス種類"
        Me.DataGridViewTextBoxColumn1.HeaderText = "サービス種類"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "1級地"
        Me.DataGridViewTextBoxColumn2.HeaderText = "1級地"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "2級地"
        Me.DataGridViewTextBoxColumn3.HeaderText = "2級地"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "3級地"
        Me.DataGridViewTextBoxColumn4.HeaderText = "3級地"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "4級地"
        Me.DataGridViewTextBoxColumn5.HeaderText = "4級地"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "5級地"
        Me.DataGridViewTextBoxColumn6.HeaderText = "5級地"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "6級地"
        Me.DataGridViewTextBoxColumn7.HeaderText = "6級地"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "7級地"
        Me.DataGridViewTextBoxColumn8.HeaderText = "7級地"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "その他"
        Me.DataGridViewTextBoxColumn9.HeaderText = "その他"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "サービス種類コード"
        Me.DataGridViewTextBoxColumn10.HeaderText = "サービス種類コード"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'LineShape4
        '
        Me.LineShape4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineShape4.Name = "LineShape1"
        Me.LineShape4.X1 = 11
        Me.LineShape4.X2 = 237
        Me.LineShape4.Y1 = 46
        Me.LineShape4.Y2 = 46
        '
        'LineShape3
        '
        Me.LineShape3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineShape3.Name = "LineShape1"
        Me.LineShape3.X1 = 13
        Me.LineShape3.X2 = 237
        Me.LineShape3.Y1 = 43
        Me.LineShape3.Y2 = 43
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Panel238)
        Me.Panel2.Controls.Add(Me.Panel239)
        Me.Panel2.Controls.Add(Me.cmdヘルプ)
        Me.Panel2.Controls.Add(Me.cmd閉じる)
        Me.Panel2.Controls.Add(Me.cmd更新)
        Me.Panel2.Location = New System.Drawing.Point(2, 601)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(987, 91)
        Me.Panel2.TabIndex = 78
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label3)
        Me.Panel238.Location = New System.Drawing.Point(465, 36)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(475, 25)
        Me.Panel238.TabIndex = 293
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(456, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "記入要領、操作要領がわからないときは、「F1」キー又は「ヘルプ」ボタンを押して下さい。"
        '
        'Panel239
        '
        Me.Panel239.BackColor = System.Drawing.Color.Black
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Location = New System.Drawing.Point(469, 41)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(475, 25)
        Me.Panel239.TabIndex = 292
        '
        'cmdヘルプ
        '
        Me.cmdヘルプ.BackColor = System.Drawing.SystemColors.Control
        Me.cmdヘルプ.Location = New System.Drawing.Point(152, 26)
        Me.cmdヘルプ.Name = "cmdヘルプ"
        Me.cmdヘルプ.Size = New System.Drawing.Size(120, 46)
        Me.cmdヘルプ.TabIndex = 0
        Me.cmdヘルプ.Text = "ヘルプ"
        Me.cmdヘルプ.UseVisualStyleBackColor = False
        '
        'cmd閉じる
        '
        Me.cmd閉じる.BackColor = System.Drawing.SystemColors.Control
        Me.cmd閉じる.Location = New System.Drawing.Point(26, 26)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New System.Drawing.Size(120, 46)
        Me.cmd閉じる.TabIndex = 0
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = False
        '
        'cmd更新
        '
        Me.cmd更新.BackColor = System.Drawing.SystemColors.Control
        Me.cmd更新.Location = New System.Drawing.Point(278, 26)
        Me.cmd更新.Name = "cmd更新"
        Me.cmd更新.Size = New System.Drawing.Size(111, 46)
        Me.cmd更新.TabIndex = 51
        Me.cmd更新.Text = "更新"
        Me.cmd更新.UseVisualStyleBackColor = False
        '
        '級地区分単位数単価の保守
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(991, 692)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.級地区分BindingNavigator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "級地区分単位数単価の保守"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "地域区分単位数単価の保守"
        CType(Me.級地区分BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.級地区分BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.級地区分BindingNavigator.ResumeLayout(False)
        Me.級地区分BindingNavigator.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.地域区分BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ShapeContainer2.ResumeLayout(False)
        CType(Me.地域区分DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
