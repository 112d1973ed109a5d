Partial Class 利用者登録
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn提供サービス実績フォロー = New System.Windows.Forms.Button()
        Me.btn登録抹消 = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.btn閉じる = New System.Windows.Forms.Button()
        Me.cmdAddNew = New System.Windows.Forms.Button()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.cmdFirst = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lbl利用者負担段階 = New System.Windows.Forms.Label()
        Me.pnl緊急時施設治療 = New System.Windows.Forms.Panel()
        Me.opt緊急時施設治療無 = New System.Windows.Forms.RadioButton()
        Me.opt緊急時施設治療有 = New System.Windows.Forms.RadioButton()
        Me.pnl特定診療 = New System.Windows.Forms.Panel()
        Me.opt特定診療無 = New System.Windows.Forms.RadioButton()
        Me.opt特定診療有 = New System.Windows.Forms.RadioButton()
        Me.pnl利用者負担段階 = New System.Windows.Forms.Panel()
        Me.cbo利用者負担段階 = New System.Windows.Forms.ComboBox()
        Me.共通項目BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求業務_H27FYTrialDataSet = New 介護給付費請求業務_H27FYTrialDataSet()
        Me.cmd負担限度表示 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lbl公費負担者番号 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.lbl公費3食事提供請求額 = New System.Windows.Forms.Label()
        Me.lbl公費3対象食事提供延べ日数 = New System.Windows.Forms.Label()
        Me.txt公費3対象食事提供延べ日数 = New System.Windows.Forms.TextBox()
        Me.txt公費3食事提供請求額 = New System.Windows.Forms.TextBox()
        Me.opt特定疾患32 = New System.Windows.Forms.RadioButton()
        Me.opt特定疾患31 = New System.Windows.Forms.RadioButton()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txt公費3受給者番号 = New System.Windows.Forms.TextBox()
        Me.txt公費日数の割合3 = New System.Windows.Forms.TextBox()
        Me.txt公費3負担者番号 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txt公費3給付率 = New System.Windows.Forms.TextBox()
        Me.公費給付BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.lbl公費2食事提供請求額 = New System.Windows.Forms.Label()
        Me.lbl公費2対象食事提供延べ日数 = New System.Windows.Forms.Label()
        Me.txt公費2対象食事提供延べ日数 = New System.Windows.Forms.TextBox()
        Me.txt公費2食事提供請求額 = New System.Windows.Forms.TextBox()
        Me.opt特定疾患22 = New System.Windows.Forms.RadioButton()
        Me.opt特定疾患21 = New System.Windows.Forms.RadioButton()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txt公費2受給者番号 = New System.Windows.Forms.TextBox()
        Me.txt公費日数の割合2 = New System.Windows.Forms.TextBox()
        Me.txt公費2負担者番号 = New System.Windows.Forms.TextBox()
        Me.txt公費2給付率 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lbl公費1食事提供請求額 = New System.Windows.Forms.Label()
        Me.lbl公費1対象食事提供延べ日数 = New System.Windows.Forms.Label()
        Me.txt公費1対象食事提供延べ日数 = New System.Windows.Forms.TextBox()
        Me.txt公費1食事提供請求額 = New System.Windows.Forms.TextBox()
        Me.opt特定疾患12 = New System.Windows.Forms.RadioButton()
        Me.opt特定疾患11 = New System.Windows.Forms.RadioButton()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.lbl公費受給者番号 = New System.Windows.Forms.Label()
        Me.txt公費1受給者番号 = New System.Windows.Forms.TextBox()
        Me.txt公費日数の割合1 = New System.Windows.Forms.TextBox()
        Me.txt公費1給付率 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txt公費1負担者番号 = New System.Windows.Forms.TextBox()
        Me.pnl公費給付 = New System.Windows.Forms.Panel()
        Me.opt公費給付無 = New System.Windows.Forms.RadioButton()
        Me.opt公費給付有 = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btn郵便番号住所変換0 = New System.Windows.Forms.Button()
        Me.利用者連絡先FAX = New System.Windows.Forms.MaskedTextBox()
        Me.利用者連絡先TEL = New System.Windows.Forms.MaskedTextBox()
        Me.利用者郵便番号 = New System.Windows.Forms.MaskedTextBox()
        Me.cbo性別 = New System.Windows.Forms.ComboBox()
        Me.cbo介護区分 = New System.Windows.Forms.ComboBox()
        Me.cbo認定2 = New System.Windows.Forms.ComboBox()
        Me.cbo認定1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl年齢 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cbo変更後介護区分 = New System.Windows.Forms.ComboBox()
        Me.cbo介護の種類 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt保険給付率 = New System.Windows.Forms.TextBox()
        Me.txt認定有効期間終了 = New System.Windows.Forms.TextBox()
        Me.txt前月までの短期入所利用日数 = New System.Windows.Forms.TextBox()
        Me.txt認定有効期間開始 = New System.Windows.Forms.TextBox()
        Me.txt介護区分変更日 = New System.Windows.Forms.TextBox()
        Me.利用者住所 = New System.Windows.Forms.TextBox()
        Me.txt生年月日 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lbl入所前の状況 = New System.Windows.Forms.Label()
        Me.pnl入所前の状況 = New System.Windows.Forms.Panel()
        Me.rdo認知症対応型共同生活介護 = New System.Windows.Forms.RadioButton()
        Me.rdo介護療養型医療施設 = New System.Windows.Forms.RadioButton()
        Me.rdo介護老人保健施設 = New System.Windows.Forms.RadioButton()
        Me.rdo介護老人福祉施設 = New System.Windows.Forms.RadioButton()
        Me.rdo医療機関 = New System.Windows.Forms.RadioButton()
        Me.rdoその他 = New System.Windows.Forms.RadioButton()
        Me.rdo特定施設入居者生活介護 = New System.Windows.Forms.RadioButton()
        Me.rdo居宅 = New System.Windows.Forms.RadioButton()
        Me.lbl入所期間 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.pnl入所期間 = New System.Windows.Forms.Panel()
        Me.txt入所日 = New System.Windows.Forms.TextBox()
        Me.txt主傷病 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt外泊日数 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt退所日 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.lbl社会福祉法人等による軽減 = New System.Windows.Forms.Label()
        Me.pnl社会福祉法人等による軽減 = New System.Windows.Forms.Panel()
        Me.opt社旗福祉法人等による軽減無 = New System.Windows.Forms.RadioButton()
        Me.opt社旗福祉法人等による軽減有 = New System.Windows.Forms.RadioButton()
        Me.txt軽減率 = New System.Windows.Forms.TextBox()
        Me.txt確認番号 = New System.Windows.Forms.TextBox()
        Me.lbl軽減率 = New System.Windows.Forms.Label()
        Me.lbl確認番号 = New System.Windows.Forms.Label()
        Me.lbl退所後の状況 = New System.Windows.Forms.Label()
        Me.lbl中止理由 = New System.Windows.Forms.Label()
        Me.lbl受給期間 = New System.Windows.Forms.Label()
        Me.pnl退所後の状況 = New System.Windows.Forms.Panel()
        Me.opt介護療養型医療施設入院2 = New System.Windows.Forms.RadioButton()
        Me.opt介護保険施設入所2 = New System.Windows.Forms.RadioButton()
        Me.optその他2 = New System.Windows.Forms.RadioButton()
        Me.opt介護福祉施設入所2 = New System.Windows.Forms.RadioButton()
        Me.opt死亡2 = New System.Windows.Forms.RadioButton()
        Me.opt医療機関入院2 = New System.Windows.Forms.RadioButton()
        Me.opt介護施設2 = New System.Windows.Forms.RadioButton()
        Me.opt居宅 = New System.Windows.Forms.RadioButton()
        Me.pnl中止理由 = New System.Windows.Forms.Panel()
        Me.opt介護療養型医療施設入院1 = New System.Windows.Forms.RadioButton()
        Me.opt介護保険施設入所1 = New System.Windows.Forms.RadioButton()
        Me.opt介護福祉施設入所1 = New System.Windows.Forms.RadioButton()
        Me.optその他1 = New System.Windows.Forms.RadioButton()
        Me.opt死亡1 = New System.Windows.Forms.RadioButton()
        Me.opt医療機関入院1 = New System.Windows.Forms.RadioButton()
        Me.opt介護施設1 = New System.Windows.Forms.RadioButton()
        Me.opt非該当 = New System.Windows.Forms.RadioButton()
        Me.pnl受給期間 = New System.Windows.Forms.Panel()
        Me.txt受給中止日 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt受給開始日 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.介護支援事業者DataGridView = New System.Windows.Forms.DataGridView()
        Me.整理番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.事業所番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.事業所名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.郵便番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.住所DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.連絡先DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.担当DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.メールアドレスDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.介護支援事業者BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.txt地域区分単位単価 = New System.Windows.Forms.MaskedTextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbo居住環境 = New System.Windows.Forms.ComboBox()
        Me.サービス提供事業者BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.居住環境ラベル = New System.Windows.Forms.TextBox()
        Me.担当介護支援専門員番号 = New System.Windows.Forms.TextBox()
        Me.lbl担当介護支援専門員番号 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.opt割引率設定無 = New System.Windows.Forms.RadioButton()
        Me.opt割引率設定有 = New System.Windows.Forms.RadioButton()
        Me.cboサービス識別 = New System.Windows.Forms.ComboBox()
        Me.btn郵便番号住所変換1 = New System.Windows.Forms.Button()
        Me.郵便番号 = New System.Windows.Forms.MaskedTextBox()
        Me.居宅サービス業者事業所連絡先 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txt級地区分 = New System.Windows.Forms.TextBox()
        Me.居宅サービス業者事業所名 = New System.Windows.Forms.TextBox()
        Me.居宅サービス業者事業所所在地 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.居宅サービス業者番号 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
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
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.txt被保険者番号 = New System.Windows.Forms.TextBox()
        Me.食事費用情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.保険者名 = New System.Windows.Forms.TextBox()
        Me.保険者番号 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.pnl居宅サービス計画 = New System.Windows.Forms.Panel()
        Me.btn郵便番号住所変換2 = New System.Windows.Forms.Button()
        Me.介護支援事業所連絡先 = New System.Windows.Forms.MaskedTextBox()
        Me.介護支援事業所郵便番号 = New System.Windows.Forms.MaskedTextBox()
        Me.cbo介護支援事業所番号 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.介護支援事業所所在地 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.介護支援事業所 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.メールアドレス = New System.Windows.Forms.TextBox()
        Me.担当者名 = New System.Windows.Forms.TextBox()
        Me.居宅サービス計画作成依頼届出月日 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.opt介護予防支援事業所作成 = New System.Windows.Forms.RadioButton()
        Me.opt自己作成 = New System.Windows.Forms.RadioButton()
        Me.opt居宅介護支援事業所作成 = New System.Windows.Forms.RadioButton()
        Me.利用者負担段階区分BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.社会福祉法人軽減額情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.種類支給限度基準額BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tglすべて = New System.Windows.Forms.RadioButton()
        Me.tglヤ = New System.Windows.Forms.RadioButton()
        Me.tglマ = New System.Windows.Forms.RadioButton()
        Me.tglハ = New System.Windows.Forms.RadioButton()
        Me.tglナ = New System.Windows.Forms.RadioButton()
        Me.tglタ = New System.Windows.Forms.RadioButton()
        Me.tglサ = New System.Windows.Forms.RadioButton()
        Me.tglカ = New System.Windows.Forms.RadioButton()
        Me.tglア = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.opt日常生活支援総合事業 = New System.Windows.Forms.RadioButton()
        Me.rdb地域密着型 = New System.Windows.Forms.RadioButton()
        Me.rdb介護給付 = New System.Windows.Forms.RadioButton()
        Me.rdb予防給付 = New System.Windows.Forms.RadioButton()
        Me.cbo実施年月 = New System.Windows.Forms.ComboBox()
        Me.氏名 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.よみ = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt整理番号 = New System.Windows.Forms.TextBox()
        Me.様式第七の二BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第七の三BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第一BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第二BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager()
        Me.サービス提供事業者TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.サービス提供事業者TableAdapter()
        Me.介護支援事業者TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護支援事業者TableAdapter()
        Me.公費給付TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.公費給付TableAdapter()
        Me.基本情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.基本情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.基本情報TableAdapter()
        Me.特定診療費_特別療養費情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.特定診療費_特別療養費情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.特定診療費_特別療養費情報TableAdapter()
        Me.様式第七BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第七TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第七TableAdapter()
        Me.様式第四BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第四TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第四TableAdapter()
        Me.様式第十BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第十TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第十TableAdapter()
        Me.様式第三BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第三TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第三TableAdapter()
        Me.様式第八BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第八TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第八TableAdapter()
        Me.様式第六BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第六TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第六TableAdapter()
        Me.様式第二TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第二TableAdapter()
        Me.特定入所者介護サービス費用情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.特定入所者介護サービス費用情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.特定入所者介護サービス費用情報TableAdapter()
        Me.集計情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.集計情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.集計情報TableAdapter()
        Me.社会福祉法人軽減額情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.社会福祉法人軽減額情報TableAdapter()
        Me.様式第五BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第五TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第五TableAdapter()
        Me.様式第九BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第九TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第九TableAdapter()
        Me.様式第一TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第一TableAdapter()
        Me.緊急時施設療養情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.緊急時施設療養情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.緊急時施設療養情報TableAdapter()
        Me.種類支給限度基準額TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.種類支給限度基準額TableAdapter()
        Me.共通項目TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.共通項目TableAdapter()
        Me.opt住所地特例対象者 = New System.Windows.Forms.RadioButton()
        Me.opt住所地特例非対象者 = New System.Windows.Forms.RadioButton()
        Me.様式第二の三BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第二の三TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第二の三TableAdapter()
        Me.様式第七の三TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第七の三TableAdapter()
        Me.様式第七の二TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第七の二TableAdapter()
        Me.介護予防日常生活支援総合事業請求書情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防日常生活支援総合事業請求書情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業請求書情報TableAdapter()
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter()
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter()
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter()
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter()
        Me.食事費用情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.食事費用情報TableAdapter()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.利用者負担段階区分TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.利用者負担段階区分TableAdapter()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.pnl緊急時施設治療.SuspendLayout()
        Me.pnl特定診療.SuspendLayout()
        Me.pnl利用者負担段階.SuspendLayout()
        CType(Me.共通項目BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel33.SuspendLayout()
        CType(Me.公費給付BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.pnl公費給付.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.pnl入所前の状況.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.pnl入所期間.SuspendLayout()
        Me.pnl社会福祉法人等による軽減.SuspendLayout()
        Me.pnl退所後の状況.SuspendLayout()
        Me.pnl中止理由.SuspendLayout()
        Me.pnl受給期間.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel29.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護支援事業者DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護支援事業者BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel27.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.サービス提供事業者BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel28.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.食事費用情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.pnl居宅サービス計画.SuspendLayout()
        CType(Me.利用者負担段階区分BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.社会福祉法人軽減額情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.種類支給限度基準額BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.様式第七の二BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第七の三BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第一BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第二BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.基本情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定診療費_特別療養費情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第七BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第四BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第十BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第三BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第八BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第六BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定入所者介護サービス費用情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.集計情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第五BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第九BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.緊急時施設療養情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第二の三BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業請求書情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel238.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.btn提供サービス実績フォロー)
        Me.Panel1.Controls.Add(Me.btn登録抹消)
        Me.Panel1.Controls.Add(Me.cmdHelp)
        Me.Panel1.Controls.Add(Me.btn閉じる)
        Me.Panel1.Controls.Add(Me.cmdAddNew)
        Me.Panel1.Controls.Add(Me.cmdLast)
        Me.Panel1.Controls.Add(Me.cmdNext)
        Me.Panel1.Controls.Add(Me.cmdPrevious)
        Me.Panel1.Controls.Add(Me.cmdFirst)
        Me.Panel1.Location = New System.Drawing.Point(762, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 114)
        Me.Panel1.TabIndex = 315
        '
        'btn提供サービス実績フォロー
        '
        Me.btn提供サービス実績フォロー.BackColor = System.Drawing.SystemColors.Control
        Me.btn提供サービス実績フォロー.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn提供サービス実績フォロー.Location = New System.Drawing.Point(13, 39)
        Me.btn提供サービス実績フォロー.Name = "btn提供サービス実績フォロー"
        Me.btn提供サービス実績フォロー.Size = New System.Drawing.Size(170, 30)
        Me.btn提供サービス実績フォロー.TabIndex = 192
        Me.btn提供サービス実績フォロー.Text = "提供サービス_実績フォロー"
        Me.btn提供サービス実績フォロー.UseVisualStyleBackColor = False
        '
        'btn登録抹消
        '
        Me.btn登録抹消.BackColor = System.Drawing.SystemColors.Control
        Me.btn登録抹消.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn登録抹消.Location = New System.Drawing.Point(13, 70)
        Me.btn登録抹消.Name = "btn登録抹消"
        Me.btn登録抹消.Size = New System.Drawing.Size(71, 30)
        Me.btn登録抹消.TabIndex = 191
        Me.btn登録抹消.Text = "登録抹消"
        Me.btn登録抹消.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdHelp.Location = New System.Drawing.Point(83, 69)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(50, 30)
        Me.cmdHelp.TabIndex = 190
        Me.cmdHelp.Text = "ヘルプ"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'btn閉じる
        '
        Me.btn閉じる.BackColor = System.Drawing.SystemColors.Control
        Me.btn閉じる.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn閉じる.Location = New System.Drawing.Point(133, 69)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(50, 30)
        Me.btn閉じる.TabIndex = 190
        Me.btn閉じる.Text = "閉じる"
        Me.btn閉じる.UseVisualStyleBackColor = False
        '
        'cmdAddNew
        '
        Me.cmdAddNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddNew.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdAddNew.Location = New System.Drawing.Point(151, 8)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(30, 30)
        Me.cmdAddNew.TabIndex = 193
        Me.cmdAddNew.Text = ">*"
        Me.cmdAddNew.UseVisualStyleBackColor = False
        '
        'cmdLast
        '
        Me.cmdLast.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLast.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdLast.ForeColor = System.Drawing.Color.Purple
        Me.cmdLast.Location = New System.Drawing.Point(100, 8)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(30, 30)
        Me.cmdLast.TabIndex = 187
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNext.ForeColor = System.Drawing.Color.Purple
        Me.cmdNext.Location = New System.Drawing.Point(71, 8)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(30, 30)
        Me.cmdNext.TabIndex = 186
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdPrevious
        '
        Me.cmdPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrevious.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdPrevious.ForeColor = System.Drawing.Color.Purple
        Me.cmdPrevious.Location = New System.Drawing.Point(42, 8)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.Size = New System.Drawing.Size(30, 30)
        Me.cmdPrevious.TabIndex = 189
        Me.cmdPrevious.Text = "<"
        Me.cmdPrevious.UseVisualStyleBackColor = False
        '
        'cmdFirst
        '
        Me.cmdFirst.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFirst.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdFirst.ForeColor = System.Drawing.Color.Purple
        Me.cmdFirst.Location = New System.Drawing.Point(13, 8)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(30, 30)
        Me.cmdFirst.TabIndex = 188
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(16, 152)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(946, 550)
        Me.TabControl1.TabIndex = 314
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.Panel31)
        Me.TabPage4.Controls.Add(Me.Panel10)
        Me.TabPage4.Controls.Add(Me.Panel9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(938, 524)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "受給者情報"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel31.Controls.Add(Me.Label35)
        Me.Panel31.Controls.Add(Me.Label34)
        Me.Panel31.Controls.Add(Me.lbl利用者負担段階)
        Me.Panel31.Controls.Add(Me.pnl緊急時施設治療)
        Me.Panel31.Controls.Add(Me.pnl特定診療)
        Me.Panel31.Controls.Add(Me.pnl利用者負担段階)
        Me.Panel31.Location = New System.Drawing.Point(24, 425)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(872, 89)
        Me.Panel31.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Blue
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(303, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 14)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "特定診療"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Blue
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(29, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(91, 14)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "緊急時施設治療"
        '
        'lbl利用者負担段階
        '
        Me.lbl利用者負担段階.AutoSize = True
        Me.lbl利用者負担段階.BackColor = System.Drawing.Color.Blue
        Me.lbl利用者負担段階.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl利用者負担段階.ForeColor = System.Drawing.Color.White
        Me.lbl利用者負担段階.Location = New System.Drawing.Point(546, 10)
        Me.lbl利用者負担段階.Name = "lbl利用者負担段階"
        Me.lbl利用者負担段階.Size = New System.Drawing.Size(91, 14)
        Me.lbl利用者負担段階.TabIndex = 1
        Me.lbl利用者負担段階.Text = "利用者負担段階"
        '
        'pnl緊急時施設治療
        '
        Me.pnl緊急時施設治療.BackColor = System.Drawing.Color.Green
        Me.pnl緊急時施設治療.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl緊急時施設治療.Controls.Add(Me.opt緊急時施設治療無)
        Me.pnl緊急時施設治療.Controls.Add(Me.opt緊急時施設治療有)
        Me.pnl緊急時施設治療.Location = New System.Drawing.Point(13, 19)
        Me.pnl緊急時施設治療.Name = "pnl緊急時施設治療"
        Me.pnl緊急時施設治療.Size = New System.Drawing.Size(255, 51)
        Me.pnl緊急時施設治療.TabIndex = 0
        '
        'opt緊急時施設治療無
        '
        Me.opt緊急時施設治療無.AutoSize = True
        Me.opt緊急時施設治療無.ForeColor = System.Drawing.Color.White
        Me.opt緊急時施設治療無.Location = New System.Drawing.Point(164, 20)
        Me.opt緊急時施設治療無.Name = "opt緊急時施設治療無"
        Me.opt緊急時施設治療無.Size = New System.Drawing.Size(35, 16)
        Me.opt緊急時施設治療無.TabIndex = 33
        Me.opt緊急時施設治療無.TabStop = True
        Me.opt緊急時施設治療無.Text = "無"
        Me.opt緊急時施設治療無.UseVisualStyleBackColor = True
        '
        'opt緊急時施設治療有
        '
        Me.opt緊急時施設治療有.AutoSize = True
        Me.opt緊急時施設治療有.ForeColor = System.Drawing.Color.White
        Me.opt緊急時施設治療有.Location = New System.Drawing.Point(61, 19)
        Me.opt緊急時施設治療有.Name = "opt緊急時施設治療有"
        Me.opt緊急時施設治療有.Size = New System.Drawing.Size(35, 16)
        Me.opt緊急時施設治療有.TabIndex = 33
        Me.opt緊急時施設治療有.TabStop = True
        Me.opt緊急時施設治療有.Text = "有"
        Me.opt緊急時施設治療有.UseVisualStyleBackColor = True
        '
        'pnl特定診療
        '
        Me.pnl特定診療.BackColor = System.Drawing.Color.Olive
        Me.pnl特定診療.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl特定診療.Controls.Add(Me.opt特定診療無)
        Me.pnl特定診療.Controls.Add(Me.opt特定診療有)
        Me.pnl特定診療.Location = New System.Drawing.Point(287, 19)
        Me.pnl特定診療.Name = "pnl特定診療"
        Me.pnl特定診療.Size = New System.Drawing.Size(224, 51)
        Me.pnl特定診療.TabIndex = 0
        '
        'opt特定診療無
        '
        Me.opt特定診療無.AutoSize = True
        Me.opt特定診療無.ForeColor = System.Drawing.Color.White
        Me.opt特定診療無.Location = New System.Drawing.Point(148, 17)
        Me.opt特定診療無.Name = "opt特定診療無"
        Me.opt特定診療無.Size = New System.Drawing.Size(35, 16)
        Me.opt特定診療無.TabIndex = 34
        Me.opt特定診療無.TabStop = True
        Me.opt特定診療無.Text = "無"
        Me.opt特定診療無.UseVisualStyleBackColor = True
        '
        'opt特定診療有
        '
        Me.opt特定診療有.AutoSize = True
        Me.opt特定診療有.ForeColor = System.Drawing.Color.White
        Me.opt特定診療有.Location = New System.Drawing.Point(55, 17)
        Me.opt特定診療有.Name = "opt特定診療有"
        Me.opt特定診療有.Size = New System.Drawing.Size(35, 16)
        Me.opt特定診療有.TabIndex = 34
        Me.opt特定診療有.TabStop = True
        Me.opt特定診療有.Text = "有"
        Me.opt特定診療有.UseVisualStyleBackColor = True
        '
        'pnl利用者負担段階
        '
        Me.pnl利用者負担段階.BackColor = System.Drawing.Color.Maroon
        Me.pnl利用者負担段階.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl利用者負担段階.Controls.Add(Me.cbo利用者負担段階)
        Me.pnl利用者負担段階.Controls.Add(Me.cmd負担限度表示)
        Me.pnl利用者負担段階.Location = New System.Drawing.Point(530, 17)
        Me.pnl利用者負担段階.Name = "pnl利用者負担段階"
        Me.pnl利用者負担段階.Size = New System.Drawing.Size(318, 57)
        Me.pnl利用者負担段階.TabIndex = 0
        '
        'cbo利用者負担段階
        '
        Me.cbo利用者負担段階.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "利用者負担段階", True))
        Me.cbo利用者負担段階.DisplayMember = "利用者負担段階"
        Me.cbo利用者負担段階.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo利用者負担段階.DropDownWidth = 800
        Me.cbo利用者負担段階.FormattingEnabled = True
        Me.cbo利用者負担段階.Location = New System.Drawing.Point(44, 17)
        Me.cbo利用者負担段階.Name = "cbo利用者負担段階"
        Me.cbo利用者負担段階.Size = New System.Drawing.Size(106, 20)
        Me.cbo利用者負担段階.TabIndex = 36
        Me.cbo利用者負担段階.ValueMember = "利用者負担段階"
        '
        '共通項目BindingSource
        '
        Me.共通項目BindingSource.DataMember = "共通項目"
        Me.共通項目BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmd負担限度表示
        '
        Me.cmd負担限度表示.BackColor = System.Drawing.SystemColors.Control
        Me.cmd負担限度表示.ForeColor = System.Drawing.Color.Black
        Me.cmd負担限度表示.Location = New System.Drawing.Point(188, 11)
        Me.cmd負担限度表示.Name = "cmd負担限度表示"
        Me.cmd負担限度表示.Size = New System.Drawing.Size(102, 30)
        Me.cmd負担限度表示.TabIndex = 1
        Me.cmd負担限度表示.Text = "負担限度表示"
        Me.cmd負担限度表示.UseVisualStyleBackColor = False
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.Label71)
        Me.Panel10.Controls.Add(Me.Label69)
        Me.Panel10.Controls.Add(Me.lbl公費負担者番号)
        Me.Panel10.Controls.Add(Me.Label29)
        Me.Panel10.Controls.Add(Me.Panel33)
        Me.Panel10.Controls.Add(Me.Panel32)
        Me.Panel10.Controls.Add(Me.Panel15)
        Me.Panel10.Controls.Add(Me.pnl公費給付)
        Me.Panel10.Location = New System.Drawing.Point(471, 14)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(454, 391)
        Me.Panel10.TabIndex = 0
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Blue
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(29, 289)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(107, 14)
        Me.Label71.TabIndex = 1
        Me.Label71.Text = " 公費3負担者番号："
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Blue
        Me.Label69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(29, 180)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(107, 14)
        Me.Label69.TabIndex = 1
        Me.Label69.Text = " 公費2負担者番号："
        '
        'lbl公費負担者番号
        '
        Me.lbl公費負担者番号.AutoSize = True
        Me.lbl公費負担者番号.BackColor = System.Drawing.Color.Blue
        Me.lbl公費負担者番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl公費負担者番号.ForeColor = System.Drawing.Color.White
        Me.lbl公費負担者番号.Location = New System.Drawing.Point(29, 85)
        Me.lbl公費負担者番号.Name = "lbl公費負担者番号"
        Me.lbl公費負担者番号.Size = New System.Drawing.Size(107, 14)
        Me.lbl公費負担者番号.TabIndex = 1
        Me.lbl公費負担者番号.Text = " 公費1負担者番号："
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Blue
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(29, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 14)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = " 公費給付"
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.lbl公費3食事提供請求額)
        Me.Panel33.Controls.Add(Me.lbl公費3対象食事提供延べ日数)
        Me.Panel33.Controls.Add(Me.txt公費3対象食事提供延べ日数)
        Me.Panel33.Controls.Add(Me.txt公費3食事提供請求額)
        Me.Panel33.Controls.Add(Me.opt特定疾患32)
        Me.Panel33.Controls.Add(Me.opt特定疾患31)
        Me.Panel33.Controls.Add(Me.Label77)
        Me.Panel33.Controls.Add(Me.Label70)
        Me.Panel33.Controls.Add(Me.txt公費3受給者番号)
        Me.Panel33.Controls.Add(Me.txt公費日数の割合3)
        Me.Panel33.Controls.Add(Me.txt公費3負担者番号)
        Me.Panel33.Controls.Add(Me.Label76)
        Me.Panel33.Controls.Add(Me.txt公費3給付率)
        Me.Panel33.Location = New System.Drawing.Point(13, 273)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(425, 100)
        Me.Panel33.TabIndex = 0
        '
        'lbl公費3食事提供請求額
        '
        Me.lbl公費3食事提供請求額.AutoSize = True
        Me.lbl公費3食事提供請求額.BackColor = System.Drawing.Color.Blue
        Me.lbl公費3食事提供請求額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl公費3食事提供請求額.ForeColor = System.Drawing.Color.White
        Me.lbl公費3食事提供請求額.Location = New System.Drawing.Point(238, 52)
        Me.lbl公費3食事提供請求額.Name = "lbl公費3食事提供請求額"
        Me.lbl公費3食事提供請求額.Size = New System.Drawing.Size(131, 14)
        Me.lbl公費3食事提供請求額.TabIndex = 35
        Me.lbl公費3食事提供請求額.Text = " 公費3食事提供請求額："
        '
        'lbl公費3対象食事提供延べ日数
        '
        Me.lbl公費3対象食事提供延べ日数.AutoSize = True
        Me.lbl公費3対象食事提供延べ日数.BackColor = System.Drawing.Color.Blue
        Me.lbl公費3対象食事提供延べ日数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl公費3対象食事提供延べ日数.ForeColor = System.Drawing.Color.White
        Me.lbl公費3対象食事提供延べ日数.Location = New System.Drawing.Point(16, 52)
        Me.lbl公費3対象食事提供延べ日数.Name = "lbl公費3対象食事提供延べ日数"
        Me.lbl公費3対象食事提供延べ日数.Size = New System.Drawing.Size(165, 14)
        Me.lbl公費3対象食事提供延べ日数.TabIndex = 34
        Me.lbl公費3対象食事提供延べ日数.Text = " 公費3対象食事提供延べ日数："
        '
        'txt公費3対象食事提供延べ日数
        '
        Me.txt公費3対象食事提供延べ日数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費3対象食事提供延べ日数.Location = New System.Drawing.Point(191, 50)
        Me.txt公費3対象食事提供延べ日数.Name = "txt公費3対象食事提供延べ日数"
        Me.txt公費3対象食事提供延べ日数.Size = New System.Drawing.Size(32, 19)
        Me.txt公費3対象食事提供延べ日数.TabIndex = 36
        '
        'txt公費3食事提供請求額
        '
        Me.txt公費3食事提供請求額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt公費3食事提供請求額.Location = New System.Drawing.Point(374, 49)
        Me.txt公費3食事提供請求額.Name = "txt公費3食事提供請求額"
        Me.txt公費3食事提供請求額.Size = New System.Drawing.Size(36, 19)
        Me.txt公費3食事提供請求額.TabIndex = 37
        Me.txt公費3食事提供請求額.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'opt特定疾患32
        '
        Me.opt特定疾患32.AutoSize = True
        Me.opt特定疾患32.ForeColor = System.Drawing.Color.White
        Me.opt特定疾患32.Location = New System.Drawing.Point(191, 75)
        Me.opt特定疾患32.Name = "opt特定疾患32"
        Me.opt特定疾患32.Size = New System.Drawing.Size(14, 13)
        Me.opt特定疾患32.TabIndex = 33
        Me.opt特定疾患32.TabStop = True
        Me.opt特定疾患32.UseVisualStyleBackColor = True
        '
        'opt特定疾患31
        '
        Me.opt特定疾患31.AutoSize = True
        Me.opt特定疾患31.ForeColor = System.Drawing.Color.White
        Me.opt特定疾患31.Location = New System.Drawing.Point(79, 75)
        Me.opt特定疾患31.Name = "opt特定疾患31"
        Me.opt特定疾患31.Size = New System.Drawing.Size(14, 13)
        Me.opt特定疾患31.TabIndex = 32
        Me.opt特定疾患31.TabStop = True
        Me.opt特定疾患31.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Blue
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(237, 29)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(105, 14)
        Me.Label77.TabIndex = 1
        Me.Label77.Text = " 公費日数の割合3："
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Blue
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(15, 29)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(107, 14)
        Me.Label70.TabIndex = 1
        Me.Label70.Text = " 公費3受給者番号："
        '
        'txt公費3受給者番号
        '
        Me.txt公費3受給者番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
