Partial Class 利用者登録
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(利用者登録))
        Me.cbo実施年月.Items.AddRange(New Object() {"H20.01", "H20.02", "H20.03", "H20.04", "H20.05", "H20.06", "H20.07", "H20.08", "H20.09", "H20.10", "H20.11", "H20.12", "H21.01", "H21.02", "H21.03", "H21.04", "H21.05", "H21.06", "H21.07", "H21.08", "H21.09", "H21.10", "H21.11", "H21.12", "H22.01", "H22.02", "H22.03", "H22.04", "H22.05", "H22.06", "H22.07", "H22.08", "H22.09", "H22.10", "H22.11", "H22.12", "H23.01", "H23.02", "H23.03", "H23.04", "H23.05", "H23.06", "H23.07", "H23.08", "H23.09", "H23.10", "H23.11", "H23.12", "H24.01", "H24.02", "H24.03", "H24.04", "H24.05", "H24.06", "H24.07", "H24.08", "H24.09", "H24.10", "H24.11", "H24.12", "H25.01", "H25.02", "H25.03", "H25.04", "H25.05", "H25.06", "H25.07", "H25.08", "H25.09", "H25.10", "H25.11", "H25.12", "H26.01", "H26.02", "H26.03", "H26.04", "H26.05", "H26.06", "H26.07", "H26.08", "H26.09", "H26.10", "H26.11", "H26.12", "H27.01", "H27.02", "H27.03", "H27.04", "H27.05", "H27.06", "H27.07", "H27.08", "H27.09", "H27.10", "H27.11", "H27.12", "H28.01", "H28.02", "H28.03", "H28.04", "H28.05", "H28.06", "H28.07", "H28.08", "H28.09", "H28.10", "H28.11", "H28.12", "H29.01", "H29.02", "H29.03", "H29.04", "H29.05", "H29.06", "H29.07", "H29.08", "H29.09", "H29.10", "H29.11", "H29.12", "H30.01", "H30.02", "H30.03", "H30.04", "H30.05", "H30.06", "H30.07", "H30.08", "H30.09", "H30.10", "H30.11", "H30.12", "H31.01", "H31.02", "H31.03", "H31.04", "H31.05", "H31.06", "H31.07", "H31.08", "H31.09", "H31.10", "H31.11", "H31.12", "H32.01", "H32.02", "H32.03", "H32.04", "H32.05", "H32.06", "H32.07", "H32.08", "H32.09", "H32.10", "H32.11", "H32.12", "H33.01", "H33.02", "H33.03", "H33.04", "H33.05", "H33.06", "H33.07", "H33.08", "H33.09", "H33.10", "H33.11", "H33.12", "H34.01", "H34.02", "H34.03", "H34.04", "H34.05", "H34.06", "H34.07", "H34.08", "H34.09", "H34.10", "H34.11", "H34.12", "H35.01", "H35.02", "H35.03", "H35.04", "H35.05", "H35.06", "H35.07", "H35.08", "H35.09", "H35.10", "H35.11", "H35.12", "H36.01", "H36.02", "H36.03", "H36.04", "H36.05", "H36.06", "H36.07", "H36.08", "H36.09", "H36.10", "H36.11", "H36.12", "H37.01", "H37.02", "H37.03", "H37.04", "H37.05", "H37.06", "H37.07", "H37.08", "H37.09", "H37.10", "H37.11", "H37.12", "H38.01", "H38.02", "H38.03", "H38.04", "H38.05", "H38.06", "H38.07", "H38.08", "H38.09", "H38.10", "H38.11", "H38.12", "H39.01", "H39.02", "H39.03", "H39.04", "H39.05", "H39.06", "H39.07", "H39.08", "H39.09", "H39.10", "H39.11", "H39.12"})
        Me.cbo実施年月.Location = New System.Drawing.Point(124, 79)
        Me.cbo実施年月.Name = "cbo実施年月"
        Me.cbo実施年月.Size = New System.Drawing.Size(70, 23)
        Me.cbo実施年月.TabIndex = 295
        '
        '氏名
        '
        Me.氏名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "氏名", True))
        Me.氏名.Font = New System.Drawing.Font("HG正楷書体-PRO", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.氏名.Location = New System.Drawing.Point(263, 73)
        Me.氏名.Name = "氏名"
        Me.氏名.Size = New System.Drawing.Size(156, 28)
        Me.氏名.TabIndex = 296
        Me.ToolTip1.SetToolTip(Me.氏名, "氏名入力後、「Enter」キーを押すと、「よみ」が自動的に入力されます。")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(207, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 301
        Me.Label4.Text = "氏名 ："
        '
        'よみ
        '
        Me.よみ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "よみ", True))
        Me.よみ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.よみ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.よみ.Location = New System.Drawing.Point(263, 54)
        Me.よみ.Name = "よみ"
        Me.よみ.Size = New System.Drawing.Size(156, 20)
        Me.よみ.TabIndex = 297
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(215, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 298
        Me.Label3.Text = "よみ ："
        '
        'txt整理番号
        '
        Me.txt整理番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.様式第七の二BindingSource, "整理番号", True))
        Me.txt整理番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt整理番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt整理番号.Location = New System.Drawing.Point(124, 51)
        Me.txt整理番号.Name = "txt整理番号"
        Me.txt整理番号.Size = New System.Drawing.Size(36, 22)
        Me.txt整理番号.TabIndex = 294
        Me.txt整理番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '様式第七の二BindingSource
        '
        Me.様式第七の二BindingSource.DataMember = "様式第七の二"
        Me.様式第七の二BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第七の三BindingSource
        '
        Me.様式第七の三BindingSource.DataMember = "様式第七の三"
        Me.様式第七の三BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第一BindingSource
        '
        Me.様式第一BindingSource.DataMember = "様式第一"
        Me.様式第一BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第二BindingSource
        '
        Me.様式第二BindingSource.DataMember = "様式第二"
        Me.様式第二BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(41, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 15)
        Me.Label1.TabIndex = 300
        Me.Label1.Text = "実施年月 ："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(42, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 299
        Me.Label2.Text = "整理番号 ："
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator1.BindingSource = Me.共通項目BindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(978, 25)
        Me.BindingNavigator1.TabIndex = 318
        Me.BindingNavigator1.Text = "BindingNavigator1"
        Me.BindingNavigator1.Visible = False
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
        Me.TableAdapterManager.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter = Nothing
        Me.TableAdapterManager.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter = Nothing
        Me.TableAdapterManager.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter = Nothing
        Me.TableAdapterManager.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter = Nothing
        Me.TableAdapterManager.介護予防日常生活支援総合事業請求書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護区分TableAdapter = Nothing
        Me.TableAdapterManager.介護報酬割引率TableAdapter = Nothing
        Me.TableAdapterManager.介護支援事業者TableAdapter = Me.介護支援事業者TableAdapter
        Me.TableAdapterManager.介護給付費単位数サービスコードTableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求明細書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書別紙情報TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護記録サブTableAdapter = Nothing
        Me.TableAdapterManager.介護記録マスタTableAdapter = Nothing
        Me.TableAdapterManager.公費給付TableAdapter = Me.公費給付TableAdapter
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
        'サービス提供事業者TableAdapter
        '
        Me.サービス提供事業者TableAdapter.ClearBeforeFill = True
        '
        '介護支援事業者TableAdapter
        '
        Me.介護支援事業者TableAdapter.ClearBeforeFill = True
        '
        '公費給付TableAdapter
        '
        Me.公費給付TableAdapter.ClearBeforeFill = True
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
        '特定診療費_特別療養費情報BindingSource
        '
        Me.特定診療費_特別療養費情報BindingSource.DataMember = "特定診療費・特別療養費情報"
        Me.特定診療費_特別療養費情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '特定診療費_特別療養費情報TableAdapter
        '
        Me.特定診療費_特別療養費情報TableAdapter.ClearBeforeFill = True
        '
        '様式第七BindingSource
        '
        Me.様式第七BindingSource.DataMember = "様式第七"
        Me.様式第七BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第七TableAdapter
        '
        Me.様式第七TableAdapter.ClearBeforeFill = True
        '
        '様式第四BindingSource
        '
        Me.様式第四BindingSource.DataMember = "様式第四"
        Me.様式第四BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第四TableAdapter
        '
        Me.様式第四TableAdapter.ClearBeforeFill = True
        '
        '様式第十BindingSource
        '
        Me.様式第十BindingSource.DataMember = "様式第十"
        Me.様式第十BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第十TableAdapter
        '
        Me.様式第十TableAdapter.ClearBeforeFill = True
        '
        '様式第三BindingSource
        '
        Me.様式第三BindingSource.DataMember = "様式第三"
        Me.様式第三BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第三TableAdapter
        '
        Me.様式第三TableAdapter.ClearBeforeFill = True
        '
        '様式第八BindingSource
        '
        Me.様式第八BindingSource.DataMember = "様式第八"
        Me.様式第八BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第八TableAdapter
        '
        Me.様式第八TableAdapter.ClearBeforeFill = True
        '
        '様式第六BindingSource
        '
        Me.様式第六BindingSource.DataMember = "様式第六"
        Me.様式第六BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第六TableAdapter
        '
        Me.様式第六TableAdapter.ClearBeforeFill = True
        '
        '様式第二TableAdapter
        '
        Me.様式第二TableAdapter.ClearBeforeFill = True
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
        '集計情報BindingSource
        '
        Me.集計情報BindingSource.DataMember = "集計情報"
        Me.集計情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '集計情報TableAdapter
        '
        Me.集計情報TableAdapter.ClearBeforeFill = True
        '
        '社会福祉法人軽減額情報TableAdapter
        '
        Me.社会福祉法人軽減額情報TableAdapter.ClearBeforeFill = True
        '
        '様式第五BindingSource
        '
        Me.様式第五BindingSource.DataMember = "様式第五"
        Me.様式第五BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第五TableAdapter
        '
        Me.様式第五TableAdapter.ClearBeforeFill = True
        '
        '様式第九BindingSource
        '
        Me.様式第九BindingSource.DataMember = "様式第九"
        Me.様式第九BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第九TableAdapter
        '
        Me.様式第九TableAdapter.ClearBeforeFill = True
        '
        '様式第一TableAdapter
        '
        Me.様式第一TableAdapter.ClearBeforeFill = True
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
        '種類支給限度基準額TableAdapter
        '
        Me.種類支給限度基準額TableAdapter.ClearBeforeFill = True
        '
        '共通項目TableAdapter
        '
        Me.共通項目TableAdapter.ClearBeforeFill = True
        '
        'opt住所地特例対象者
        '
        Me.opt住所地特例対象者.AutoSize = True
        Me.opt住所地特例対象者.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.opt住所地特例対象者.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.opt住所地特例対象者.Location = New System.Drawing.Point(454, 91)
        Me.opt住所地特例対象者.Name = "opt住所地特例対象者"
        Me.opt住所地特例対象者.Size = New System.Drawing.Size(137, 17)
        Me.opt住所地特例対象者.TabIndex = 319
        Me.opt住所地特例対象者.TabStop = True
        Me.opt住所地特例対象者.Text = "住所地特例対象者"
        Me.opt住所地特例対象者.UseVisualStyleBackColor = True
        Me.opt住所地特例対象者.Visible = False
        '
        'opt住所地特例非対象者
        '
        Me.opt住所地特例非対象者.AutoSize = True
        Me.opt住所地特例非対象者.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.opt住所地特例非対象者.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.opt住所地特例非対象者.Location = New System.Drawing.Point(602, 91)
        Me.opt住所地特例非対象者.Name = "opt住所地特例非対象者"
        Me.opt住所地特例非対象者.Size = New System.Drawing.Size(151, 17)
        Me.opt住所地特例非対象者.TabIndex = 319
        Me.opt住所地特例非対象者.TabStop = True
        Me.opt住所地特例非対象者.Text = "住所地特例非対象者"
        Me.opt住所地特例非対象者.UseVisualStyleBackColor = True
        Me.opt住所地特例非対象者.Visible = False
        '
        '様式第二の三BindingSource
        '
        Me.様式第二の三BindingSource.DataMember = "様式第二の三"
        Me.様式第二の三BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第二の三TableAdapter
        '
        Me.様式第二の三TableAdapter.ClearBeforeFill = True
        '
        '様式第七の三TableAdapter
        '
        Me.様式第七の三TableAdapter.ClearBeforeFill = True
        '
        '様式第七の二TableAdapter
        '
        Me.様式第七の二TableAdapter.ClearBeforeFill = True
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
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter.ClearBeforeFill = True
        '
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter.ClearBeforeFill = True
        '
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter.ClearBeforeFill = True
        '
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter.ClearBeforeFill = True
        '
        '食事費用情報TableAdapter
        '
        Me.食事費用情報TableAdapter.ClearBeforeFill = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"
        '
        '利用者負担段階区分TableAdapter
        '
        Me.利用者負担段階区分TableAdapter.ClearBeforeFill = True
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label12)
        Me.Panel238.Location = New System.Drawing.Point(274, 116)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(475, 25)
        Me.Panel238.TabIndex = 321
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
        Me.Panel239.Location = New System.Drawing.Point(278, 121)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(475, 25)
        Me.Panel239.TabIndex = 320
        '
        '利用者登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 728)
        Me.Controls.Add(Me.Panel238)
        Me.Controls.Add(Me.Panel239)
        Me.Controls.Add(Me.opt住所地特例非対象者)
        Me.Controls.Add(Me.opt住所地特例対象者)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tglすべて)
        Me.Controls.Add(Me.tglヤ)
        Me.Controls.Add(Me.tglマ)
        Me.Controls.Add(Me.tglハ)
        Me.Controls.Add(Me.tglナ)
        Me.Controls.Add(Me.tglタ)
        Me.Controls.Add(Me.tglサ)
        Me.Controls.Add(Me.tglカ)
        Me.Controls.Add(Me.tglア)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cbo実施年月)
        Me.Controls.Add(Me.氏名)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.よみ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt整理番号)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "利用者登録"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "利用者登録"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.pnl緊急時施設治療.ResumeLayout(False)
        Me.pnl緊急時施設治療.PerformLayout()
        Me.pnl特定診療.ResumeLayout(False)
        Me.pnl特定診療.PerformLayout()
        Me.pnl利用者負担段階.ResumeLayout(False)
        CType(Me.共通項目BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        CType(Me.公費給付BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.pnl公費給付.ResumeLayout(False)
        Me.pnl公費給付.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.pnl入所前の状況.ResumeLayout(False)
        Me.pnl入所前の状況.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.pnl入所期間.ResumeLayout(False)
        Me.pnl入所期間.PerformLayout()
        Me.pnl社会福祉法人等による軽減.ResumeLayout(False)
        Me.pnl社会福祉法人等による軽減.PerformLayout()
        Me.pnl退所後の状況.ResumeLayout(False)
        Me.pnl退所後の状況.PerformLayout()
        Me.pnl中止理由.ResumeLayout(False)
        Me.pnl中止理由.PerformLayout()
        Me.pnl受給期間.ResumeLayout(False)
        Me.pnl受給期間.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護支援事業者DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護支援事業者BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.サービス提供事業者BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.食事費用情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.pnl居宅サービス計画.ResumeLayout(False)
        Me.pnl居宅サービス計画.PerformLayout()
        CType(Me.利用者負担段階区分BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.社会福祉法人軽減額情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.種類支給限度基準額BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.様式第七の二BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第七の三BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第一BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第二BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.基本情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定診療費_特別療養費情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第七BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第四BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第十BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第三BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第八BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第六BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定入所者介護サービス費用情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.集計情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第五BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第九BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.緊急時施設療養情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第二の三BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業請求書情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
