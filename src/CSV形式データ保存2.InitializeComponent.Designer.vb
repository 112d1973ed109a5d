Partial Class CSV形式データ保存2
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。    
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CSV形式データ保存2))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.介護予防日常生活支援総合事業請求書情報DataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.介護予防日常生活支援総合事業請求書情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.介護予防ケアマネ集計情報DataGridView = New System.Windows.Forms.DataGridView
        Me.交換情報識別番号DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.レコード種別コードDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス提供年月DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.事業所番号DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.証記載保険者番号DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被保険者番号DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス種類コードDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス実日数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.計画単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.限度額管理対象単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.限度額管理対象外単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.短期入所計画日数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.短期入所実日数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保険単位数合計DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保険単位数単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保険請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保険利用者負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1単位数合計DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1本人負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2単位数合計DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2本人負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3単位数合計DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3本人負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保険分出来高医療費単位数合計DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保険分出来高医療費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保険分出来高医療費利用者負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1分出来高医療費単位数合計DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1分出来高医療費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1分出来高医療費本人負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2分出来高医療費単位数合計DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2分出来高医療費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2分出来高医療費本人負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3分出来高医療費単位数合計DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3分出来高医療費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3分出来高医療費本人負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント集計情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.交換情報識別番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.レコード種別コードDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス提供年月DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.事業所番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.証記載保険者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被保険者番号DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス種類コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス項目コードDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.単位数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.日数回数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1対象日数回数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2対象日数回数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3対象日数回数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス単位数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.施設所在保険者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.摘要DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報住所地特例BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防ケアマネ明細情報DataGridView = New System.Windows.Forms.DataGridView
        Me.交換情報識別番号DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.レコード種別コードDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス提供年月DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.事業所番号DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.証記載保険者番号DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被保険者番号DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス種類コードDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス項目コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.日数回数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1対象日数回数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2対象日数回数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3対象日数回数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.摘要DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防ケアマネ基本情報DataGridView = New System.Windows.Forms.DataGridView
        Me.交換情報識別番号DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.レコード種別コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.サービス提供年月DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.事業所番号DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被保険者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1負担者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1受給者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2負担者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2受給者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3負担者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3受給者番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.生年月日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.性別コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.要介護状態区分コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.居宅サービス計画作成区分コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.開始年月日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.中止年月日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.外泊日数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保険給付率DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費1給付率DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費2給付率DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.公費3給付率DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費1サービス単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費1請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費1特定診療費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費2サービス単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費2請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費2特定診療費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費3サービス単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費3請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費3特定診療費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント基本情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lbl3 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.lbl2 = New System.Windows.Forms.TextBox
        Me.lbl1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.特定診療費特別療養費情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.緊急時施設療養情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.特定入所者介護サービス費用情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.社会福祉法人軽減額情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.集計情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.明細情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.基本情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求書別紙情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求書情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.氏名 = New System.Windows.Forms.TextBox
        Me.cmdヘルプ = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblCSVファイル = New System.Windows.Forms.Label
        Me.cmd閉じる = New System.Windows.Forms.Button
        Me.cmd保存 = New System.Windows.Forms.Button
        Me.実施年月 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.整理番号 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.介護給付費請求書情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護給付費請求書情報TableAdapter
        Me.介護給付費請求書別紙情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護給付費請求書別紙情報TableAdapter
        Me.基本情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.基本情報TableAdapter
        Me.明細情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.明細情報TableAdapter
        Me.集計情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.集計情報TableAdapter
        Me.社会福祉法人軽減額情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.社会福祉法人軽減額情報TableAdapter
        Me.特定入所者介護サービス費用情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.特定入所者介護サービス費用情報TableAdapter
        Me.緊急時施設療養情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.緊急時施設療養情報TableAdapter
        Me.特定診療費_特別療養費情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.特定診療費_特別療養費情報TableAdapter
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.Panel238 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel239 = New System.Windows.Forms.Panel
        Me.介護予防日常生活支援総合事業請求書情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業請求書情報TableAdapter
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter
        Me.介護給付費請求業務H27FYTrialDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter
        Me.基本情報DataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.認定有効期間開始年月日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.認定有効期間終了年月日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.居宅介護支援事業所事業所番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.中止理由DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.入所年月日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.退所年月日DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.入所実日数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.退所後の状態コードDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報保険サービス単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報保険請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報保険利用者負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報保険特定診療費請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費1利用者負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費2利用者負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計情報公費3利用者負担額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.明細情報DataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.集計情報DataGridView = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn91 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn92 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn93 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn99 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn101 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn102 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn103 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn104 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn105 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn106 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.介護予防日常生活支援総合事業請求書情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業請求書情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.介護予防ケアマネ集計情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業介護予防ケアマネジメント集計情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報住所地特例BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防ケアマネ明細情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防ケアマネ基本情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護予防日常生活支援総合事業介護予防ケアマネジメント基本情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定診療費特別療養費情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.緊急時施設療養情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定入所者介護サービス費用情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.社会福祉法人軽減額情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.集計情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.基本情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求書別紙情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求書情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel238.SuspendLayout()
        CType(Me.介護給付費請求業務H27FYTrialDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.基本情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.集計情報DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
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
        Me.TabPage1.Text = "介護予防・日常生活支援総合事業費請求書関連"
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
        Me.Panel5.Size = New System.Drawing.Size(1025, 879)
        Me.Panel5.TabIndex = 51
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.介護予防日常生活支援総合事業請求書情報DataGridView)
        Me.Panel6.Controls.Add(Me.TextBox7)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Location = New System.Drawing.Point(6, -2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(998, 877)
        Me.Panel6.TabIndex = 21
        '
        '介護予防日常生活支援総合事業請求書情報DataGridView
        '
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.AutoGenerateColumns = False
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.DataSource = Me.介護予防日常生活支援総合事業請求書情報BindingSource
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.Location = New System.Drawing.Point(27, 83)
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.Name = "介護予防日常生活支援総合事業請求書情報DataGridView"
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.RowTemplate.Height = 21
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.Size = New System.Drawing.Size(942, 110)
        Me.介護予防日常生活支援総合事業請求書情報DataGridView.TabIndex = 20
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "交換情報識別番号"
        Me.DataGridViewTextBoxColumn1.HeaderText = "交換情報識別番号"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "サービス提供年月"
        Me.DataGridViewTextBoxColumn2.HeaderText = "サービス提供年月"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "事業所番号"
        Me.DataGridViewTextBoxColumn3.HeaderText = "事業所番号"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "保険_公費等区分コード"
        Me.DataGridViewTextBoxColumn4.HeaderText = "保険_公費等区分コード"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 180
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "法別番号"
        Me.DataGridViewTextBoxColumn5.HeaderText = "法別番号"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 85
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "請求情報区分コード"
        Me.DataGridViewTextBoxColumn6.HeaderText = "請求情報区分コード"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "サービス費用件数"
        Me.DataGridViewTextBoxColumn7.HeaderText = "サービス費用件数"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 130
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "サービス費用単位数"
        Me.DataGridViewTextBoxColumn8.HeaderText = "サービス費用単位数"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "サービス費用費用合計"
        Me.DataGridViewTextBoxColumn9.HeaderText = "サービス費用費用合計"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 165
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "サービス費用事業費請求額"
        Me.DataGridViewTextBoxColumn10.HeaderText = "サービス費用事業費請求額"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 195
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "サービス費用公費請求額"
        Me.DataGridViewTextBoxColumn11.HeaderText = "サービス費用公費請求額"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 180
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "サービス費用利用者負担"
        Me.DataGridViewTextBoxColumn12.HeaderText = "サービス費用利用者負担"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 180
        '
        '介護予防日常生活支援総合事業請求書情報BindingSource
        '
        Me.介護予防日常生活支援総合事業請求書情報BindingSource.DataMember = "介護予防日常生活支援総合事業請求書情報"
        Me.介護予防日常生活支援総合事業請求書情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Blue
        Me.TextBox7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(23, 44)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(343, 23)
        Me.TextBox7.TabIndex = 20
        Me.TextBox7.Text = "　介護予防・日常生活支援総合事業費請求情報"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(163, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 12)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "CSVファイル情報一覧（個人別）"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1023, 444)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "介護予防・日常生活支援総合事業費請求明細書情報関連"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Location = New System.Drawing.Point(-1, -3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1025, 1000)
        Me.Panel1.TabIndex = 51
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.集計情報DataGridView)
        Me.Panel4.Controls.Add(Me.明細情報DataGridView)
        Me.Panel4.Controls.Add(Me.基本情報DataGridView)
        Me.Panel4.Controls.Add(Me.介護予防ケアマネ集計情報DataGridView)
        Me.Panel4.Controls.Add(Me.DataGridView1)
        Me.Panel4.Controls.Add(Me.介護予防ケアマネ明細情報DataGridView)
        Me.Panel4.Controls.Add(Me.介護予防ケアマネ基本情報DataGridView)
        Me.Panel4.Controls.Add(Me.lbl3)
        Me.Panel4.Controls.Add(Me.TextBox1)
        Me.Panel4.Controls.Add(Me.lbl2)
        Me.Panel4.Controls.Add(Me.lbl1)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Location = New System.Drawing.Point(6, -2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(998, 998)
        Me.Panel4.TabIndex = 21
        '
        '介護予防ケアマネ集計情報DataGridView
        '
        Me.介護予防ケアマネ集計情報DataGridView.AutoGenerateColumns = False
        Me.介護予防ケアマネ集計情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護予防ケアマネ集計情報DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.交換情報識別番号DataGridViewTextBoxColumn4, Me.レコード種別コードDataGridViewTextBoxColumn2, Me.サービス提供年月DataGridViewTextBoxColumn4, Me.事業所番号DataGridViewTextBoxColumn4, Me.証記載保険者番号DataGridViewTextBoxColumn2, Me.被保険者番号DataGridViewTextBoxColumn2, Me.サービス種類コードDataGridViewTextBoxColumn2, Me.サービス実日数DataGridViewTextBoxColumn, Me.計画単位数DataGridViewTextBoxColumn, Me.限度額管理対象単位数DataGridViewTextBoxColumn, Me.限度額管理対象外単位数DataGridViewTextBoxColumn, Me.短期入所計画日数DataGridViewTextBoxColumn, Me.短期入所実日数DataGridViewTextBoxColumn, Me.保険単位数合計DataGridViewTextBoxColumn, Me.保険単位数単価DataGridViewTextBoxColumn, Me.保険請求額DataGridViewTextBoxColumn, Me.保険利用者負担額DataGridViewTextBoxColumn, Me.公費1単位数合計DataGridViewTextBoxColumn, Me.公費1請求額DataGridViewTextBoxColumn, Me.公費1本人負担額DataGridViewTextBoxColumn, Me.公費2単位数合計DataGridViewTextBoxColumn, Me.公費2請求額DataGridViewTextBoxColumn, Me.公費2本人負担額DataGridViewTextBoxColumn, Me.公費3単位数合計DataGridViewTextBoxColumn, Me.公費3請求額DataGridViewTextBoxColumn, Me.公費3本人負担額DataGridViewTextBoxColumn, Me.保険分出来高医療費単位数合計DataGridViewTextBoxColumn, Me.保険分出来高医療費請求額DataGridViewTextBoxColumn, Me.保険分出来高医療費利用者負担額DataGridViewTextBoxColumn, Me.公費1分出来高医療費単位数合計DataGridViewTextBoxColumn, Me.公費1分出来高医療費請求額DataGridViewTextBoxColumn, Me.公費1分出来高医療費本人負担額DataGridViewTextBoxColumn, Me.公費2分出来高医療費単位数合計DataGridViewTextBoxColumn, Me.公費2分出来高医療費請求額DataGridViewTextBoxColumn, Me.公費2分出来高医療費本人負担額DataGridViewTextBoxColumn, Me.公費3分出来高医療費単位数合計DataGridViewTextBoxColumn, Me.公費3分出来高医療費請求額DataGridViewTextBoxColumn, Me.公費3分出来高医療費本人負担額DataGridViewTextBoxColumn})
        Me.介護予防ケアマネ集計情報DataGridView.DataSource = Me.介護予防日常生活支援総合事業介護予防ケアマネジメント集計情報BindingSource
        Me.介護予防ケアマネ集計情報DataGridView.Location = New System.Drawing.Point(25, 405)
        Me.介護予防ケアマネ集計情報DataGridView.Name = "介護予防ケアマネ集計情報DataGridView"
        Me.介護予防ケアマネ集計情報DataGridView.RowTemplate.Height = 21
        Me.介護予防ケアマネ集計情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.介護予防ケアマネ集計情報DataGridView.TabIndex = 20
        '
        '交換情報識別番号DataGridViewTextBoxColumn4
        '
        Me.交換情報識別番号DataGridViewTextBoxColumn4.DataPropertyName = "交換情報識別番号"
        Me.交換情報識別番号DataGridViewTextBoxColumn4.HeaderText = "交換情報識別番号"
        Me.交換情報識別番号DataGridViewTextBoxColumn4.Name = "交換情報識別番号DataGridViewTextBoxColumn4"
        Me.交換情報識別番号DataGridViewTextBoxColumn4.Width = 130
        '
        'レコード種別コードDataGridViewTextBoxColumn2
        '
        Me.レコード種別コードDataGridViewTextBoxColumn2.DataPropertyName = "レコード種別コード"
        Me.レコード種別コードDataGridViewTextBoxColumn2.HeaderText = "レコード種別コード"
        Me.レコード種別コードDataGridViewTextBoxColumn2.Name = "レコード種別コードDataGridViewTextBoxColumn2"
        Me.レコード種別コードDataGridViewTextBoxColumn2.Width = 120
        '
        'サービス提供年月DataGridViewTextBoxColumn4
        '
        Me.サービス提供年月DataGridViewTextBoxColumn4.DataPropertyName = "サービス提供年月"
        Me.サービス提供年月DataGridViewTextBoxColumn4.HeaderText = "サービス提供年月"
        Me.サービス提供年月DataGridViewTextBoxColumn4.Name = "サービス提供年月DataGridViewTextBoxColumn4"
        Me.サービス提供年月DataGridViewTextBoxColumn4.Width = 120
        '
        '事業所番号DataGridViewTextBoxColumn4
        '
        Me.事業所番号DataGridViewTextBoxColumn4.DataPropertyName = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn4.HeaderText = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn4.Name = "事業所番号DataGridViewTextBoxColumn4"
        '
        '証記載保険者番号DataGridViewTextBoxColumn2
        '
        Me.証記載保険者番号DataGridViewTextBoxColumn2.DataPropertyName = "証記載保険者番号"
        Me.証記載保険者番号DataGridViewTextBoxColumn2.HeaderText = "証記載保険者番号"
        Me.証記載保険者番号DataGridViewTextBoxColumn2.Name = "証記載保険者番号DataGridViewTextBoxColumn2"
        Me.証記載保険者番号DataGridViewTextBoxColumn2.Width = 130
        '
        '被保険者番号DataGridViewTextBoxColumn2
        '
        Me.被保険者番号DataGridViewTextBoxColumn2.DataPropertyName = "被保険者番号"
        Me.被保険者番号DataGridViewTextBoxColumn2.HeaderText = "被保険者番号"
        Me.被保険者番号DataGridViewTextBoxColumn2.Name = "被保険者番号DataGridViewTextBoxColumn2"
        Me.被保険者番号DataGridViewTextBoxColumn2.Width = 110
        '
        'サービス種類コードDataGridViewTextBoxColumn2
        '
        Me.サービス種類コードDataGridViewTextBoxColumn2.DataPropertyName = "サービス種類コード"
        Me.サービス種類コードDataGridViewTextBoxColumn2.HeaderText = "サービス種類コード"
        Me.サービス種類コードDataGridViewTextBoxColumn2.Name = "サービス種類コードDataGridViewTextBoxColumn2"
        Me.サービス種類コードDataGridViewTextBoxColumn2.Width = 120
        '
        'サービス実日数DataGridViewTextBoxColumn
        '
        Me.サービス実日数DataGridViewTextBoxColumn.DataPropertyName = "サービス実日数"
        Me.サービス実日数DataGridViewTextBoxColumn.HeaderText = "サービス実日数"
        Me.サービス実日数DataGridViewTextBoxColumn.Name = "サービス実日数DataGridViewTextBoxColumn"
        Me.サービス実日数DataGridViewTextBoxColumn.Width = 110
        '
        '計画単位数DataGridViewTextBoxColumn
        '
        Me.計画単位数DataGridViewTextBoxColumn.DataPropertyName = "計画単位数"
        Me.計画単位数DataGridViewTextBoxColumn.HeaderText = "計画単位数"
        Me.計画単位数DataGridViewTextBoxColumn.Name = "計画単位数DataGridViewTextBoxColumn"
        '
        '限度額管理対象単位数DataGridViewTextBoxColumn
        '
        Me.限度額管理対象単位数DataGridViewTextBoxColumn.DataPropertyName = "限度額管理対象単位数"
        Me.限度額管理対象単位数DataGridViewTextBoxColumn.HeaderText = "限度額管理対象単位数"
        Me.限度額管理対象単位数DataGridViewTextBoxColumn.Name = "限度額管理対象単位数DataGridViewTextBoxColumn"
        Me.限度額管理対象単位数DataGridViewTextBoxColumn.Width = 150
        '
        '限度額管理対象外単位数DataGridViewTextBoxColumn
        '
        Me.限度額管理対象外単位数DataGridViewTextBoxColumn.DataPropertyName = "限度額管理対象外単位数"
        Me.限度額管理対象外単位数DataGridViewTextBoxColumn.HeaderText = "限度額管理対象外単位数"
        Me.限度額管理対象外単位数DataGridViewTextBoxColumn.Name = "限度額管理対象外単位数DataGridViewTextBoxColumn"
        Me.限度額管理対象外単位数DataGridViewTextBoxColumn.Width = 170
        '
        '短期入所計画日数DataGridViewTextBoxColumn
        '
        Me.短期入所計画日数DataGridViewTextBoxColumn.DataPropertyName = "短期入所計画日数"
        Me.短期入所計画日数DataGridViewTextBoxColumn.HeaderText = "短期入所計画日数"
        Me.短期入所計画日数DataGridViewTextBoxColumn.Name = "短期入所計画日数DataGridViewTextBoxColumn"
        Me.短期入所計画日数DataGridViewTextBoxColumn.Width = 140
        '
        '短期入所実日数DataGridViewTextBoxColumn
        '
        Me.短期入所実日数DataGridViewTextBoxColumn.DataPropertyName = "短期入所実日数"
        Me.短期入所実日数DataGridViewTextBoxColumn.HeaderText = "短期入所実日数"
        Me.短期入所実日数DataGridViewTextBoxColumn.Name = "短期入所実日数DataGridViewTextBoxColumn"
        Me.短期入所実日数DataGridViewTextBoxColumn.Width = 140
        '
        '保険単位数合計DataGridViewTextBoxColumn
        '
        Me.保険単位数合計DataGridViewTextBoxColumn.DataPropertyName = "保険単位数合計"
        Me.保険単位数合計DataGridViewTextBoxColumn.HeaderText = "保険単位数合計"
        Me.保険単位数合計DataGridViewTextBoxColumn.Name = "保険単位数合計DataGridViewTextBoxColumn"
        Me.保険単位数合計DataGridViewTextBoxColumn.Width = 140
        '
        '保険単位数単価DataGridViewTextBoxColumn
        '
        Me.保険単位数単価DataGridViewTextBoxColumn.DataPropertyName = "保険単位数単価"
        Me.保険単位数単価DataGridViewTextBoxColumn.HeaderText = "保険単位数単価"
        Me.保険単位数単価DataGridViewTextBoxColumn.Name = "保険単位数単価DataGridViewTextBoxColumn"
        Me.保険単位数単価DataGridViewTextBoxColumn.Width = 120
        '
        '保険請求額DataGridViewTextBoxColumn
        '
        Me.保険請求額DataGridViewTextBoxColumn.DataPropertyName = "保険請求額"
        Me.保険請求額DataGridViewTextBoxColumn.HeaderText = "保険請求額"
        Me.保険請求額DataGridViewTextBoxColumn.Name = "保険請求額DataGridViewTextBoxColumn"
        '
        '保険利用者負担額DataGridViewTextBoxColumn
        '
        Me.保険利用者負担額DataGridViewTextBoxColumn.DataPropertyName = "保険利用者負担額"
        Me.保険利用者負担額DataGridViewTextBoxColumn.HeaderText = "保険利用者負担額"
        Me.保険利用者負担額DataGridViewTextBoxColumn.Name = "保険利用者負担額DataGridViewTextBoxColumn"
        Me.保険利用者負担額DataGridViewTextBoxColumn.Width = 130
        '
        '公費1単位数合計DataGridViewTextBoxColumn
        '
        Me.公費1単位数合計DataGridViewTextBoxColumn.DataPropertyName = "公費1単位数合計"
        Me.公費1単位数合計DataGridViewTextBoxColumn.HeaderText = "公費1単位数合計"
        Me.公費1単位数合計DataGridViewTextBoxColumn.Name = "公費1単位数合計DataGridViewTextBoxColumn"
        Me.公費1単位数合計DataGridViewTextBoxColumn.Width = 120
        '
        '公費1請求額DataGridViewTextBoxColumn
        '
        Me.公費1請求額DataGridViewTextBoxColumn.DataPropertyName = "公費1請求額"
        Me.公費1請求額DataGridViewTextBoxColumn.HeaderText = "公費1請求額"
        Me.公費1請求額DataGridViewTextBoxColumn.Name = "公費1請求額DataGridViewTextBoxColumn"
        '
        '公費1本人負担額DataGridViewTextBoxColumn
        '
        Me.公費1本人負担額DataGridViewTextBoxColumn.DataPropertyName = "公費1本人負担額"
        Me.公費1本人負担額DataGridViewTextBoxColumn.HeaderText = "公費1本人負担額"
        Me.公費1本人負担額DataGridViewTextBoxColumn.Name = "公費1本人負担額DataGridViewTextBoxColumn"
        Me.公費1本人負担額DataGridViewTextBoxColumn.Width = 120
        '
        '公費2単位数合計DataGridViewTextBoxColumn
        '
        Me.公費2単位数合計DataGridViewTextBoxColumn.DataPropertyName = "公費2単位数合計"
        Me.公費2単位数合計DataGridViewTextBoxColumn.HeaderText = "公費2単位数合計"
        Me.公費2単位数合計DataGridViewTextBoxColumn.Name = "公費2単位数合計DataGridViewTextBoxColumn"
        Me.公費2単位数合計DataGridViewTextBoxColumn.Width = 120
        '
        '公費2請求額DataGridViewTextBoxColumn
        '
        Me.公費2請求額DataGridViewTextBoxColumn.DataPropertyName = "公費2請求額"
        Me.公費2請求額DataGridViewTextBoxColumn.HeaderText = "公費2請求額"
        Me.公費2請求額DataGridViewTextBoxColumn.Name = "公費2請求額DataGridViewTextBoxColumn"
        '
        '公費2本人負担額DataGridViewTextBoxColumn
        '
        Me.公費2本人負担額DataGridViewTextBoxColumn.DataPropertyName = "公費2本人負担額"
        Me.公費2本人負担額DataGridViewTextBoxColumn.HeaderText = "公費2本人負担額"
        Me.公費2本人負担額DataGridViewTextBoxColumn.Name = "公費2本人負担額DataGridViewTextBoxColumn"
        Me.公費2本人負担額DataGridViewTextBoxColumn.Width = 120
        '
        '公費3単位数合計DataGridViewTextBoxColumn
        '
        Me.公費3単位数合計DataGridViewTextBoxColumn.DataPropertyName = "公費3単位数合計"
        Me.公費3単位数合計DataGridViewTextBoxColumn.HeaderText = "公費3単位数合計"
        Me.公費3単位数合計DataGridViewTextBoxColumn.Name = "公費3単位数合計DataGridViewTextBoxColumn"
        Me.公費3単位数合計DataGridViewTextBoxColumn.Width = 120
        '
        '公費3請求額DataGridViewTextBoxColumn
        '
        Me.公費3請求額DataGridViewTextBoxColumn.DataPropertyName = "公費3請求額"
        Me.公費3請求額DataGridViewTextBoxColumn.HeaderText = "公費3請求額"
        Me.公費3請求額DataGridViewTextBoxColumn.Name = "公費3請求額DataGridViewTextBoxColumn"
        '
        '公費3本人負担額DataGridViewTextBoxColumn
        '
        Me.公費3本人負担額DataGridViewTextBoxColumn.DataPropertyName = "公費3本人負担額"
        Me.公費3本人負担額DataGridViewTextBoxColumn.HeaderText = "公費3本人負担額"
        Me.公費3本人負担額DataGridViewTextBoxColumn.Name = "公費3本人負担額DataGridViewTextBoxColumn"
        Me.公費3本人負担額DataGridViewTextBoxColumn.Width = 120
        '
        '保険分出来高医療費単位数合計DataGridViewTextBoxColumn
        '
        Me.保険分出来高医療費単位数合計DataGridViewTextBoxColumn.DataPropertyName = "保険分出来高医療費単位数合計"
        Me.保険分出来高医療費単位数合計DataGridViewTextBoxColumn.HeaderText = "保険分出来高医療費単位数合計"
        Me.保険分出来高医療費単位数合計DataGridViewTextBoxColumn.Name = "保険分出来高医療費単位数合計DataGridViewTextBoxColumn"
        Me.保険分出来高医療費単位数合計DataGridViewTextBoxColumn.Width = 220
        '
        '保険分出来高医療費請求額DataGridViewTextBoxColumn
        '
        Me.保険分出来高医療費請求額DataGridViewTextBoxColumn.DataPropertyName = "保険分出来高医療費請求額"
        Me.保険分出来高医療費請求額DataGridViewTextBoxColumn.HeaderText = "保険分出来高医療費請求額"
        Me.保険分出来高医療費請求額DataGridViewTextBoxColumn.Name = "保険分出来高医療費請求額DataGridViewTextBoxColumn"
        Me.保険分出来高医療費請求額DataGridViewTextBoxColumn.Width = 200
        '
        '保険分出来高医療費利用者負担額DataGridViewTextBoxColumn
        '
        Me.保険分出来高医療費利用者負担額DataGridViewTextBoxColumn.DataPropertyName = "保険分出来高医療費利用者負担額"
        Me.保険分出来高医療費利用者負担額DataGridViewTextBoxColumn.HeaderText = "保険分出来高医療費利用者負担額"
        Me.保険分出来高医療費利用者負担額DataGridViewTextBoxColumn.Name = "保険分出来高医療費利用者負担額DataGridViewTextBoxColumn"
        Me.保険分出来高医療費利用者負担額DataGridViewTextBoxColumn.Width = 250
        '
        '公費1分出来高医療費単位数合計DataGridViewTextBoxColumn
        '
        Me.公費1分出来高医療費単位数合計DataGridViewTextBoxColumn.DataPropertyName = "公費1分出来高医療費単位数合計"
        Me.公費1分出来高医療費単位数合計DataGridViewTextBoxColumn.HeaderText = "公費1分出来高医療費単位数合計"
        Me.公費1分出来高医療費単位数合計DataGridViewTextBoxColumn.Name = "公費1分出来高医療費単位数合計DataGridViewTextBoxColumn"
        Me.公費1分出来高医療費単位数合計DataGridViewTextBoxColumn.Width = 240
        '
        '公費1分出来高医療費請求額DataGridViewTextBoxColumn
        '
        Me.公費1分出来高医療費請求額DataGridViewTextBoxColumn.DataPropertyName = "公費1分出来高医療費請求額"
        Me.公費1分出来高医療費請求額DataGridViewTextBoxColumn.HeaderText = "公費1分出来高医療費請求額"
        Me.公費1分出来高医療費請求額DataGridViewTextBoxColumn.Name = "公費1分出来高医療費請求額DataGridViewTextBoxColumn"
        Me.公費1分出来高医療費請求額DataGridViewTextBoxColumn.Width = 200
        '
        '公費1分出来高医療費本人負担額DataGridViewTextBoxColumn
        '
        Me.公費1分出来高医療費本人負担額DataGridViewTextBoxColumn.DataPropertyName = "公費1分出来高医療費本人負担額"
        Me.公費1分出来高医療費本人負担額DataGridViewTextBoxColumn.HeaderText = "公費1分出来高医療費本人負担額"
        Me.公費1分出来高医療費本人負担額DataGridViewTextBoxColumn.Name = "公費1分出来高医療費本人負担額DataGridViewTextBoxColumn"
        Me.公費1分出来高医療費本人負担額DataGridViewTextBoxColumn.Width = 250
        '
        '公費2分出来高医療費単位数合計DataGridViewTextBoxColumn
        '
        Me.公費2分出来高医療費単位数合計DataGridViewTextBoxColumn.DataPropertyName = "公費2分出来高医療費単位数合計"
        Me.公費2分出来高医療費単位数合計DataGridViewTextBoxColumn.HeaderText = "公費2分出来高医療費単位数合計"
        Me.公費2分出来高医療費単位数合計DataGridViewTextBoxColumn.Name = "公費2分出来高医療費単位数合計DataGridViewTextBoxColumn"
        Me.公費2分出来高医療費単位数合計DataGridViewTextBoxColumn.Width = 240
        '
        '公費2分出来高医療費請求額DataGridViewTextBoxColumn
        '
        Me.公費2分出来高医療費請求額DataGridViewTextBoxColumn.DataPropertyName = "公費2分出来高医療費請求額"
        Me.公費2分出来高医療費請求額DataGridViewTextBoxColumn.HeaderText = "公費2分出来高医療費請求額"
        Me.公費2分出来高医療費請求額DataGridViewTextBoxColumn.Name = "公費2分出来高医療費請求額DataGridViewTextBoxColumn"
        Me.公費2分出来高医療費請求額DataGridViewTextBoxColumn.Width = 200
        '
        '公費2分出来高医療費本人負担額DataGridViewTextBoxColumn
        '
        Me.公費2分出来高医療費本人負担額DataGridViewTextBoxColumn.DataPropertyName = "公費2分出来高医療費本人負担額"
        Me.公費2分出来高医療費本人負担額DataGridViewTextBoxColumn.HeaderText = "公費2分出来高医療費本人負担額"
        Me.公費2分出来高医療費本人負担額DataGridViewTextBoxColumn.Name = "公費2分出来高医療費本人負担額DataGridViewTextBoxColumn"
        Me.公費2分出来高医療費本人負担額DataGridViewTextBoxColumn.Width = 250
        '
        '公費3分出来高医療費単位数合計DataGridViewTextBoxColumn
        '
        Me.公費3分出来高医療費単位数合計DataGridViewTextBoxColumn.DataPropertyName = "公費3分出来高医療費単位数合計"
        Me.公費3分出来高医療費単位数合計DataGridViewTextBoxColumn.HeaderText = "公費3分出来高医療費単位数合計"
        Me.公費3分出来高医療費単位数合計DataGridViewTextBoxColumn.Name = "公費3分出来高医療費単位数合計DataGridViewTextBoxColumn"
        Me.公費3分出来高医療費単位数合計DataGridViewTextBoxColumn.Width = 240
        '
        '公費3分出来高医療費請求額DataGridViewTextBoxColumn
        '
        Me.公費3分出来高医療費請求額DataGridViewTextBoxColumn.DataPropertyName = "公費3分出来高医療費請求額"
        Me.公費3分出来高医療費請求額DataGridViewTextBoxColumn.HeaderText = "公費3分出来高医療費請求額"
        Me.公費3分出来高医療費請求額DataGridViewTextBoxColumn.Name = "公費3分出来高医療費請求額DataGridViewTextBoxColumn"
        Me.公費3分出来高医療費請求額DataGridViewTextBoxColumn.Width = 200
        '
        '公費3分出来高医療費本人負担額DataGridViewTextBoxColumn
        '
        Me.公費3分出来高医療費本人負担額DataGridViewTextBoxColumn.DataPropertyName = "公費3分出来高医療費本人負担額"
        Me.公費3分出来高医療費本人負担額DataGridViewTextBoxColumn.HeaderText = "公費3分出来高医療費本人負担額"
        Me.公費3分出来高医療費本人負担額DataGridViewTextBoxColumn.Name = "公費3分出来高医療費本人負担額DataGridViewTextBoxColumn"
        Me.公費3分出来高医療費本人負担額DataGridViewTextBoxColumn.Width = 240
        '
        '介護予防日常生活支援総合事業介護予防ケアマネジメント集計情報BindingSource
        '
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント集計情報BindingSource.DataMember = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報"
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント集計情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.交換情報識別番号DataGridViewTextBoxColumn, Me.レコード種別コードDataGridViewTextBoxColumn3, Me.サービス提供年月DataGridViewTextBoxColumn, Me.事業所番号DataGridViewTextBoxColumn, Me.証記載保険者番号DataGridViewTextBoxColumn, Me.被保険者番号DataGridViewTextBoxColumn3, Me.サービス種類コードDataGridViewTextBoxColumn, Me.サービス項目コードDataGridViewTextBoxColumn1, Me.単位数DataGridViewTextBoxColumn1, Me.日数回数DataGridViewTextBoxColumn1, Me.公費1対象日数回数DataGridViewTextBoxColumn1, Me.公費2対象日数回数DataGridViewTextBoxColumn1, Me.公費3対象日数回数DataGridViewTextBoxColumn1, Me.サービス単位数DataGridViewTextBoxColumn1, Me.公費1対象サービス単位数DataGridViewTextBoxColumn1, Me.公費2対象サービス単位数DataGridViewTextBoxColumn1, Me.公費3対象サービス単位数DataGridViewTextBoxColumn1, Me.施設所在保険者番号DataGridViewTextBoxColumn, Me.摘要DataGridViewTextBoxColumn1})
        Me.DataGridView1.DataSource = Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報住所地特例BindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(25, 281)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(945, 80)
        Me.DataGridView1.TabIndex = 20
        '
        '交換情報識別番号DataGridViewTextBoxColumn
        '
        Me.交換情報識別番号DataGridViewTextBoxColumn.DataPropertyName = "交換情報識別番号"
        Me.交換情報識別番号DataGridViewTextBoxColumn.HeaderText = "交換情報識別番号"
        Me.交換情報識別番号DataGridViewTextBoxColumn.Name = "交換情報識別番号DataGridViewTextBoxColumn"
        Me.交換情報識別番号DataGridViewTextBoxColumn.Width = 130
        '
        'レコード種別コードDataGridViewTextBoxColumn3
        '
        Me.レコード種別コードDataGridViewTextBoxColumn3.DataPropertyName = "レコード種別コード"
        Me.レコード種別コードDataGridViewTextBoxColumn3.HeaderText = "レコード種別コード"
        Me.レコード種別コードDataGridViewTextBoxColumn3.Name = "レコード種別コードDataGridViewTextBoxColumn3"
        Me.レコード種別コードDataGridViewTextBoxColumn3.Width = 120
        '
        'サービス提供年月DataGridViewTextBoxColumn
        '
        Me.サービス提供年月DataGridViewTextBoxColumn.DataPropertyName = "サービス提供年月"
        Me.サービス提供年月DataGridViewTextBoxColumn.HeaderText = "サービス提供年月"
        Me.サービス提供年月DataGridViewTextBoxColumn.Name = "サービス提供年月DataGridViewTextBoxColumn"
        Me.サービス提供年月DataGridViewTextBoxColumn.Width = 120
        '
        '事業所番号DataGridViewTextBoxColumn
        '
        Me.事業所番号DataGridViewTextBoxColumn.DataPropertyName = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn.HeaderText = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn.Name = "事業所番号DataGridViewTextBoxColumn"
        '
        '証記載保険者番号DataGridViewTextBoxColumn
        '
        Me.証記載保険者番号DataGridViewTextBoxColumn.DataPropertyName = "証記載保険者番号"
        Me.証記載保険者番号DataGridViewTextBoxColumn.HeaderText = "証記載保険者番号"
        Me.証記載保険者番号DataGridViewTextBoxColumn.Name = "証記載保険者番号DataGridViewTextBoxColumn"
        Me.証記載保険者番号DataGridViewTextBoxColumn.Width = 130
        '
        '被保険者番号DataGridViewTextBoxColumn3
        '
        Me.被保険者番号DataGridViewTextBoxColumn3.DataPropertyName = "被保険者番号"
        Me.被保険者番号DataGridViewTextBoxColumn3.HeaderText = "被保険者番号"
        Me.被保険者番号DataGridViewTextBoxColumn3.Name = "被保険者番号DataGridViewTextBoxColumn3"
        Me.被保険者番号DataGridViewTextBoxColumn3.Width = 110
        '
        'サービス種類コードDataGridViewTextBoxColumn
        '
        Me.サービス種類コードDataGridViewTextBoxColumn.DataPropertyName = "サービス種類コード"
        Me.サービス種類コードDataGridViewTextBoxColumn.HeaderText = "サービス種類コード"
        Me.サービス種類コードDataGridViewTextBoxColumn.Name = "サービス種類コードDataGridViewTextBoxColumn"
        Me.サービス種類コードDataGridViewTextBoxColumn.Width = 130
        '
        'サービス項目コードDataGridViewTextBoxColumn1
        '
        Me.サービス項目コードDataGridViewTextBoxColumn1.DataPropertyName = "サービス項目コード"
        Me.サービス項目コードDataGridViewTextBoxColumn1.HeaderText = "サービス項目コード"
        Me.サービス項目コードDataGridViewTextBoxColumn1.Name = "サービス項目コードDataGridViewTextBoxColumn1"
        Me.サービス項目コードDataGridViewTextBoxColumn1.Width = 130
        '
        '単位数DataGridViewTextBoxColumn1
        '
        Me.単位数DataGridViewTextBoxColumn1.DataPropertyName = "単位数"
        Me.単位数DataGridViewTextBoxColumn1.HeaderText = "単位数"
        Me.単位数DataGridViewTextBoxColumn1.Name = "単位数DataGridViewTextBoxColumn1"
        '
        '日数回数DataGridViewTextBoxColumn1
        '
        Me.日数回数DataGridViewTextBoxColumn1.DataPropertyName = "日数_回数"
        Me.日数回数DataGridViewTextBoxColumn1.HeaderText = "日数_回数"
        Me.日数回数DataGridViewTextBoxColumn1.Name = "日数回数DataGridViewTextBoxColumn1"
        '
        '公費1対象日数回数DataGridViewTextBoxColumn1
        '
        Me.公費1対象日数回数DataGridViewTextBoxColumn1.DataPropertyName = "公費1対象日数_回数"
        Me.公費1対象日数回数DataGridViewTextBoxColumn1.HeaderText = "公費1対象日数_回数"
        Me.公費1対象日数回数DataGridViewTextBoxColumn1.Name = "公費1対象日数回数DataGridViewTextBoxColumn1"
        Me.公費1対象日数回数DataGridViewTextBoxColumn1.Width = 150
        '
        '公費2対象日数回数DataGridViewTextBoxColumn1
        '
        Me.公費2対象日数回数DataGridViewTextBoxColumn1.DataPropertyName = "公費2対象日数_回数"
        Me.公費2対象日数回数DataGridViewTextBoxColumn1.HeaderText = "公費2対象日数_回数"
        Me.公費2対象日数回数DataGridViewTextBoxColumn1.Name = "公費2対象日数回数DataGridViewTextBoxColumn1"
        Me.公費2対象日数回数DataGridViewTextBoxColumn1.Width = 150
        '
        '公費3対象日数回数DataGridViewTextBoxColumn1
        '
        Me.公費3対象日数回数DataGridViewTextBoxColumn1.DataPropertyName = "公費3対象日数_回数"
        Me.公費3対象日数回数DataGridViewTextBoxColumn1.HeaderText = "公費3対象日数_回数"
        Me.公費3対象日数回数DataGridViewTextBoxColumn1.Name = "公費3対象日数回数DataGridViewTextBoxColumn1"
        Me.公費3対象日数回数DataGridViewTextBoxColumn1.Width = 150
        '
        'サービス単位数DataGridViewTextBoxColumn1
        '
        Me.サービス単位数DataGridViewTextBoxColumn1.DataPropertyName = "サービス単位数"
        Me.サービス単位数DataGridViewTextBoxColumn1.HeaderText = "サービス単位数"
        Me.サービス単位数DataGridViewTextBoxColumn1.Name = "サービス単位数DataGridViewTextBoxColumn1"
        Me.サービス単位数DataGridViewTextBoxColumn1.Width = 120
        '
        '公費1対象サービス単位数DataGridViewTextBoxColumn1
        '
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn1.DataPropertyName = "公費1対象サービス単位数"
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn1.HeaderText = "公費1対象サービス単位数"
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn1.Name = "公費1対象サービス単位数DataGridViewTextBoxColumn1"
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn1.Width = 170
        '
        '公費2対象サービス単位数DataGridViewTextBoxColumn1
        '
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn1.DataPropertyName = "公費2対象サービス単位数"
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn1.HeaderText = "公費2対象サービス単位数"
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn1.Name = "公費2対象サービス単位数DataGridViewTextBoxColumn1"
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn1.Width = 170
        '
        '公費3対象サービス単位数DataGridViewTextBoxColumn1
        '
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn1.DataPropertyName = "公費3対象サービス単位数"
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn1.HeaderText = "公費3対象サービス単位数"
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn1.Name = "公費3対象サービス単位数DataGridViewTextBoxColumn1"
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn1.Width = 170
        '
        '施設所在保険者番号DataGridViewTextBoxColumn
        '
        Me.施設所在保険者番号DataGridViewTextBoxColumn.DataPropertyName = "施設所在保険者番号"
        Me.施設所在保険者番号DataGridViewTextBoxColumn.HeaderText = "施設所在保険者番号"
        Me.施設所在保険者番号DataGridViewTextBoxColumn.Name = "施設所在保険者番号DataGridViewTextBoxColumn"
        Me.施設所在保険者番号DataGridViewTextBoxColumn.Width = 150
        '
        '摘要DataGridViewTextBoxColumn1
        '
        Me.摘要DataGridViewTextBoxColumn1.DataPropertyName = "摘要"
        Me.摘要DataGridViewTextBoxColumn1.HeaderText = "摘要"
        Me.摘要DataGridViewTextBoxColumn1.Name = "摘要DataGridViewTextBoxColumn1"
        '
        '介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報住所地特例BindingSource
        '
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報住所地特例BindingSource.DataMember = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例"
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報住所地特例BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護予防ケアマネ明細情報DataGridView
        '
        Me.介護予防ケアマネ明細情報DataGridView.AutoGenerateColumns = False
        Me.介護予防ケアマネ明細情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護予防ケアマネ明細情報DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.交換情報識別番号DataGridViewTextBoxColumn3, Me.レコード種別コードDataGridViewTextBoxColumn1, Me.サービス提供年月DataGridViewTextBoxColumn3, Me.事業所番号DataGridViewTextBoxColumn3, Me.証記載保険者番号DataGridViewTextBoxColumn1, Me.被保険者番号DataGridViewTextBoxColumn1, Me.サービス種類コードDataGridViewTextBoxColumn1, Me.サービス項目コードDataGridViewTextBoxColumn, Me.単位数DataGridViewTextBoxColumn, Me.日数回数DataGridViewTextBoxColumn, Me.公費1対象日数回数DataGridViewTextBoxColumn, Me.公費2対象日数回数DataGridViewTextBoxColumn, Me.公費3対象日数回数DataGridViewTextBoxColumn, Me.サービス単位数DataGridViewTextBoxColumn, Me.公費1対象サービス単位数DataGridViewTextBoxColumn, Me.公費2対象サービス単位数DataGridViewTextBoxColumn, Me.公費3対象サービス単位数DataGridViewTextBoxColumn, Me.摘要DataGridViewTextBoxColumn})
        Me.介護予防ケアマネ明細情報DataGridView.DataSource = Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報BindingSource
        Me.介護予防ケアマネ明細情報DataGridView.Location = New System.Drawing.Point(25, 161)
        Me.介護予防ケアマネ明細情報DataGridView.Name = "介護予防ケアマネ明細情報DataGridView"
        Me.介護予防ケアマネ明細情報DataGridView.RowTemplate.Height = 21
        Me.介護予防ケアマネ明細情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.介護予防ケアマネ明細情報DataGridView.TabIndex = 20
        '
        '交換情報識別番号DataGridViewTextBoxColumn3
        '
        Me.交換情報識別番号DataGridViewTextBoxColumn3.DataPropertyName = "交換情報識別番号"
        Me.交換情報識別番号DataGridViewTextBoxColumn3.HeaderText = "交換情報識別番号"
        Me.交換情報識別番号DataGridViewTextBoxColumn3.Name = "交換情報識別番号DataGridViewTextBoxColumn3"
        Me.交換情報識別番号DataGridViewTextBoxColumn3.Width = 130
        '
        'レコード種別コードDataGridViewTextBoxColumn1
        '
        Me.レコード種別コードDataGridViewTextBoxColumn1.DataPropertyName = "レコード種別コード"
        Me.レコード種別コードDataGridViewTextBoxColumn1.HeaderText = "レコード種別コード"
        Me.レコード種別コードDataGridViewTextBoxColumn1.Name = "レコード種別コードDataGridViewTextBoxColumn1"
        Me.レコード種別コードDataGridViewTextBoxColumn1.Width = 120
        '
        'サービス提供年月DataGridViewTextBoxColumn3
        '
        Me.サービス提供年月DataGridViewTextBoxColumn3.DataPropertyName = "サービス提供年月"
        Me.サービス提供年月DataGridViewTextBoxColumn3.HeaderText = "サービス提供年月"
        Me.サービス提供年月DataGridViewTextBoxColumn3.Name = "サービス提供年月DataGridViewTextBoxColumn3"
        Me.サービス提供年月DataGridViewTextBoxColumn3.Width = 120
        '
        '事業所番号DataGridViewTextBoxColumn3
        '
        Me.事業所番号DataGridViewTextBoxColumn3.DataPropertyName = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn3.HeaderText = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn3.Name = "事業所番号DataGridViewTextBoxColumn3"
        '
        '証記載保険者番号DataGridViewTextBoxColumn1
        '
        Me.証記載保険者番号DataGridViewTextBoxColumn1.DataPropertyName = "証記載保険者番号"
        Me.証記載保険者番号DataGridViewTextBoxColumn1.HeaderText = "証記載保険者番号"
        Me.証記載保険者番号DataGridViewTextBoxColumn1.Name = "証記載保険者番号DataGridViewTextBoxColumn1"
        Me.証記載保険者番号DataGridViewTextBoxColumn1.Width = 130
        '
        '被保険者番号DataGridViewTextBoxColumn1
        '
        Me.被保険者番号DataGridViewTextBoxColumn1.DataPropertyName = "被保険者番号"
        Me.被保険者番号DataGridViewTextBoxColumn1.HeaderText = "被保険者番号"
        Me.被保険者番号DataGridViewTextBoxColumn1.Name = "被保険者番号DataGridViewTextBoxColumn1"
        Me.被保険者番号DataGridViewTextBoxColumn1.Width = 110
        '
        'サービス種類コードDataGridViewTextBoxColumn1
        '
        Me.サービス種類コードDataGridViewTextBoxColumn1.DataPropertyName = "サービス種類コード"
        Me.サービス種類コードDataGridViewTextBoxColumn1.HeaderText = "サービス種類コード"
        Me.サービス種類コードDataGridViewTextBoxColumn1.Name = "サービス種類コードDataGridViewTextBoxColumn1"
        Me.サービス種類コードDataGridViewTextBoxColumn1.Width = 130
        '
        'サービス項目コードDataGridViewTextBoxColumn
        '
        Me.サービス項目コードDataGridViewTextBoxColumn.DataPropertyName = "サービス項目コード"
        Me.サービス項目コードDataGridViewTextBoxColumn.HeaderText = "サービス項目コード"
        Me.サービス項目コードDataGridViewTextBoxColumn.Name = "サービス項目コードDataGridViewTextBoxColumn"
        Me.サービス項目コードDataGridViewTextBoxColumn.Width = 130
        '
        '単位数DataGridViewTextBoxColumn
        '
        Me.単位数DataGridViewTextBoxColumn.DataPropertyName = "単位数"
        Me.単位数DataGridViewTextBoxColumn.HeaderText = "単位数"
        Me.単位数DataGridViewTextBoxColumn.Name = "単位数DataGridViewTextBoxColumn"
        '
        '日数回数DataGridViewTextBoxColumn
        '
        Me.日数回数DataGridViewTextBoxColumn.DataPropertyName = "日数_回数"
        Me.日数回数DataGridViewTextBoxColumn.HeaderText = "日数_回数"
        Me.日数回数DataGridViewTextBoxColumn.Name = "日数回数DataGridViewTextBoxColumn"
        '
        '公費1対象日数回数DataGridViewTextBoxColumn
        '
        Me.公費1対象日数回数DataGridViewTextBoxColumn.DataPropertyName = "公費1対象日数_回数"
        Me.公費1対象日数回数DataGridViewTextBoxColumn.HeaderText = "公費1対象日数_回数"
        Me.公費1対象日数回数DataGridViewTextBoxColumn.Name = "公費1対象日数回数DataGridViewTextBoxColumn"
        Me.公費1対象日数回数DataGridViewTextBoxColumn.Width = 150
        '
        '公費2対象日数回数DataGridViewTextBoxColumn
        '
        Me.公費2対象日数回数DataGridViewTextBoxColumn.DataPropertyName = "公費2対象日数_回数"
        Me.公費2対象日数回数DataGridViewTextBoxColumn.HeaderText = "公費2対象日数_回数"
        Me.公費2対象日数回数DataGridViewTextBoxColumn.Name = "公費2対象日数回数DataGridViewTextBoxColumn"
        Me.公費2対象日数回数DataGridViewTextBoxColumn.Width = 150
        '
        '公費3対象日数回数DataGridViewTextBoxColumn
        '
        Me.公費3対象日数回数DataGridViewTextBoxColumn.DataPropertyName = "公費3対象日数_回数"
        Me.公費3対象日数回数DataGridViewTextBoxColumn.HeaderText = "公費3対象日数_回数"
        Me.公費3対象日数回数DataGridViewTextBoxColumn.Name = "公費3対象日数回数DataGridViewTextBoxColumn"
        Me.公費3対象日数回数DataGridViewTextBoxColumn.Width = 150
        '
        'サービス単位数DataGridViewTextBoxColumn
        '
        Me.サービス単位数DataGridViewTextBoxColumn.DataPropertyName = "サービス単位数"
        Me.サービス単位数DataGridViewTextBoxColumn.HeaderText = "サービス単位数"
        Me.サービス単位数DataGridViewTextBoxColumn.Name = "サービス単位数DataGridViewTextBoxColumn"
        Me.サービス単位数DataGridViewTextBoxColumn.Width = 120
        '
        '公費1対象サービス単位数DataGridViewTextBoxColumn
        '
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn.DataPropertyName = "公費1対象サービス単位数"
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn.HeaderText = "公費1対象サービス単位数"
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn.Name = "公費1対象サービス単位数DataGridViewTextBoxColumn"
        Me.公費1対象サービス単位数DataGridViewTextBoxColumn.Width = 170
        '
        '公費2対象サービス単位数DataGridViewTextBoxColumn
        '
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn.DataPropertyName = "公費2対象サービス単位数"
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn.HeaderText = "公費2対象サービス単位数"
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn.Name = "公費2対象サービス単位数DataGridViewTextBoxColumn"
        Me.公費2対象サービス単位数DataGridViewTextBoxColumn.Width = 170
        '
        '公費3対象サービス単位数DataGridViewTextBoxColumn
        '
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn.DataPropertyName = "公費3対象サービス単位数"
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn.HeaderText = "公費3対象サービス単位数"
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn.Name = "公費3対象サービス単位数DataGridViewTextBoxColumn"
        Me.公費3対象サービス単位数DataGridViewTextBoxColumn.Width = 170
        '
        '摘要DataGridViewTextBoxColumn
        '
        Me.摘要DataGridViewTextBoxColumn.DataPropertyName = "摘要"
        Me.摘要DataGridViewTextBoxColumn.HeaderText = "摘要"
        Me.摘要DataGridViewTextBoxColumn.Name = "摘要DataGridViewTextBoxColumn"
        '
        '介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報BindingSource
        '
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報BindingSource.DataMember = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報"
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護予防ケアマネ基本情報DataGridView
        '
        Me.介護予防ケアマネ基本情報DataGridView.AutoGenerateColumns = False
        Me.介護予防ケアマネ基本情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.介護予防ケアマネ基本情報DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.交換情報識別番号DataGridViewTextBoxColumn2, Me.レコード種別コードDataGridViewTextBoxColumn, Me.サービス提供年月DataGridViewTextBoxColumn2, Me.事業所番号DataGridViewTextBoxColumn2, Me.被保険者番号DataGridViewTextBoxColumn, Me.公費1負担者番号DataGridViewTextBoxColumn, Me.公費1受給者番号DataGridViewTextBoxColumn, Me.公費2負担者番号DataGridViewTextBoxColumn, Me.公費2受給者番号DataGridViewTextBoxColumn, Me.公費3負担者番号DataGridViewTextBoxColumn, Me.公費3受給者番号DataGridViewTextBoxColumn, Me.生年月日DataGridViewTextBoxColumn, Me.性別コードDataGridViewTextBoxColumn, Me.要介護状態区分コードDataGridViewTextBoxColumn, Me.居宅サービス計画作成区分コードDataGridViewTextBoxColumn, Me.開始年月日DataGridViewTextBoxColumn, Me.中止年月日DataGridViewTextBoxColumn, Me.外泊日数DataGridViewTextBoxColumn, Me.保険給付率DataGridViewTextBoxColumn, Me.公費1給付率DataGridViewTextBoxColumn, Me.公費2給付率DataGridViewTextBoxColumn, Me.公費3給付率DataGridViewTextBoxColumn, Me.合計情報公費1サービス単位数DataGridViewTextBoxColumn, Me.合計情報公費1請求額DataGridViewTextBoxColumn, Me.合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn, Me.合計情報公費1特定診療費請求額DataGridViewTextBoxColumn, Me.合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn, Me.合計情報公費2サービス単位数DataGridViewTextBoxColumn, Me.合計情報公費2請求額DataGridViewTextBoxColumn, Me.合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn, Me.合計情報公費2特定診療費請求額DataGridViewTextBoxColumn, Me.合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn, Me.合計情報公費3サービス単位数DataGridViewTextBoxColumn, Me.合計情報公費3請求額DataGridViewTextBoxColumn, Me.合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn, Me.合計情報公費3特定診療費請求額DataGridViewTextBoxColumn, Me.合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn})
        Me.介護予防ケアマネ基本情報DataGridView.DataSource = Me.介護予防日常生活支援総合事業介護予防ケアマネジメント基本情報BindingSource
        Me.介護予防ケアマネ基本情報DataGridView.Location = New System.Drawing.Point(26, 47)
        Me.介護予防ケアマネ基本情報DataGridView.Name = "介護予防ケアマネ基本情報DataGridView"
        Me.介護予防ケアマネ基本情報DataGridView.RowTemplate.Height = 21
        Me.介護予防ケアマネ基本情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.介護予防ケアマネ基本情報DataGridView.TabIndex = 20
        '
        '交換情報識別番号DataGridViewTextBoxColumn2
        '
        Me.交換情報識別番号DataGridViewTextBoxColumn2.DataPropertyName = "交換情報識別番号"
        Me.交換情報識別番号DataGridViewTextBoxColumn2.HeaderText = "交換情報識別番号"
        Me.交換情報識別番号DataGridViewTextBoxColumn2.Name = "交換情報識別番号DataGridViewTextBoxColumn2"
        Me.交換情報識別番号DataGridViewTextBoxColumn2.Width = 130
        '
        'レコード種別コードDataGridViewTextBoxColumn
        '
        Me.レコード種別コードDataGridViewTextBoxColumn.DataPropertyName = "レコード種別コード"
        Me.レコード種別コードDataGridViewTextBoxColumn.HeaderText = "レコード種別コード"
        Me.レコード種別コードDataGridViewTextBoxColumn.Name = "レコード種別コードDataGridViewTextBoxColumn"
        Me.レコード種別コードDataGridViewTextBoxColumn.Width = 120
        '
        'サービス提供年月DataGridViewTextBoxColumn2
        '
        Me.サービス提供年月DataGridViewTextBoxColumn2.DataPropertyName = "サービス提供年月"
        Me.サービス提供年月DataGridViewTextBoxColumn2.HeaderText = "サービス提供年月"
        Me.サービス提供年月DataGridViewTextBoxColumn2.Name = "サービス提供年月DataGridViewTextBoxColumn2"
        Me.サービス提供年月DataGridViewTextBoxColumn2.Width = 120
        '
        '事業所番号DataGridViewTextBoxColumn2
        '
        Me.事業所番号DataGridViewTextBoxColumn2.DataPropertyName = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn2.HeaderText = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn2.Name = "事業所番号DataGridViewTextBoxColumn2"
        '
        '被保険者番号DataGridViewTextBoxColumn
        '
        Me.被保険者番号DataGridViewTextBoxColumn.DataPropertyName = "被保険者番号"
        Me.被保険者番号DataGridViewTextBoxColumn.HeaderText = "被保険者番号"
        Me.被保険者番号DataGridViewTextBoxColumn.Name = "被保険者番号DataGridViewTextBoxColumn"
        Me.被保険者番号DataGridViewTextBoxColumn.Width = 110
        '
        '公費1負担者番号DataGridViewTextBoxColumn
        '
        Me.公費1負担者番号DataGridViewTextBoxColumn.DataPropertyName = "公費1負担者番号"
        Me.公費1負担者番号DataGridViewTextBoxColumn.HeaderText = "公費1負担者番号"
        Me.公費1負担者番号DataGridViewTextBoxColumn.Name = "公費1負担者番号DataGridViewTextBoxColumn"
        Me.公費1負担者番号DataGridViewTextBoxColumn.Width = 120
        '
        '公費1受給者番号DataGridViewTextBoxColumn
        '
        Me.公費1受給者番号DataGridViewTextBoxColumn.DataPropertyName = "公費1受給者番号"
        Me.公費1受給者番号DataGridViewTextBoxColumn.HeaderText = "公費1受給者番号"
        Me.公費1受給者番号DataGridViewTextBoxColumn.Name = "公費1受給者番号DataGridViewTextBoxColumn"
        Me.公費1受給者番号DataGridViewTextBoxColumn.Width = 120
        '
        '公費2負担者番号DataGridViewTextBoxColumn
        '
        Me.公費2負担者番号DataGridViewTextBoxColumn.DataPropertyName = "公費2負担者番号"
        Me.公費2負担者番号DataGridViewTextBoxColumn.HeaderText = "公費2負担者番号"
        Me.公費2負担者番号DataGridViewTextBoxColumn.Name = "公費2負担者番号DataGridViewTextBoxColumn"
        Me.公費2負担者番号DataGridViewTextBoxColumn.Width = 120
        '
        '公費2受給者番号DataGridViewTextBoxColumn
        '
        Me.公費2受給者番号DataGridViewTextBoxColumn.DataPropertyName = "公費2受給者番号"
        Me.公費2受給者番号DataGridViewTextBoxColumn.HeaderText = "公費2受給者番号"
        Me.公費2受給者番号DataGridViewTextBoxColumn.Name = "公費2受給者番号DataGridViewTextBoxColumn"
        Me.公費2受給者番号DataGridViewTextBoxColumn.Width = 120
        '
        '公費3負担者番号DataGridViewTextBoxColumn
        '
        Me.公費3負担者番号DataGridViewTextBoxColumn.DataPropertyName = "公費3負担者番号"
        Me.公費3負担者番号DataGridViewTextBoxColumn.HeaderText = "公費3負担者番号"
        Me.公費3負担者番号DataGridViewTextBoxColumn.Name = "公費3負担者番号DataGridViewTextBoxColumn"
        Me.公費3負担者番号DataGridViewTextBoxColumn.Width = 120
        '
        '公費3受給者番号DataGridViewTextBoxColumn
        '
        Me.公費3受給者番号DataGridViewTextBoxColumn.DataPropertyName = "公費3受給者番号"
        Me.公費3受給者番号DataGridViewTextBoxColumn.HeaderText = "公費3受給者番号"
        Me.公費3受給者番号DataGridViewTextBoxColumn.Name = "公費3受給者番号DataGridViewTextBoxColumn"
        Me.公費3受給者番号DataGridViewTextBoxColumn.Width = 120
        '
        '生年月日DataGridViewTextBoxColumn
        '
        Me.生年月日DataGridViewTextBoxColumn.DataPropertyName = "生年月日"
        Me.生年月日DataGridViewTextBoxColumn.HeaderText = "生年月日"
        Me.生年月日DataGridViewTextBoxColumn.Name = "生年月日DataGridViewTextBoxColumn"
        '
        '性別コードDataGridViewTextBoxColumn
        '
        Me.性別コードDataGridViewTextBoxColumn.DataPropertyName = "性別コード"
        Me.性別コードDataGridViewTextBoxColumn.HeaderText = "性別コード"
        Me.性別コードDataGridViewTextBoxColumn.Name = "性別コードDataGridViewTextBoxColumn"
        '
        '要介護状態区分コードDataGridViewTextBoxColumn
        '
        Me.要介護状態区分コードDataGridViewTextBoxColumn.DataPropertyName = "要介護状態区分コード"
        Me.要介護状態区分コードDataGridViewTextBoxColumn.HeaderText = "要介護状態区分コード"
        Me.要介護状態区分コードDataGridViewTextBoxColumn.Name = "要介護状態区分コードDataGridViewTextBoxColumn"
        Me.要介護状態区分コードDataGridViewTextBoxColumn.Width = 160
        '
        '居宅サービス計画作成区分コードDataGridViewTextBoxColumn
        '
        Me.居宅サービス計画作成区分コードDataGridViewTextBoxColumn.DataPropertyName = "居宅サービス計画作成区分コード"
        Me.居宅サービス計画作成区分コードDataGridViewTextBoxColumn.HeaderText = "居宅サービス計画作成区分コード"
        Me.居宅サービス計画作成区分コードDataGridViewTextBoxColumn.Name = "居宅サービス計画作成区分コードDataGridViewTextBoxColumn"
        Me.居宅サービス計画作成区分コードDataGridViewTextBoxColumn.Width = 220
        '
        '開始年月日DataGridViewTextBoxColumn
        '
        Me.開始年月日DataGridViewTextBoxColumn.DataPropertyName = "開始年月日"
        Me.開始年月日DataGridViewTextBoxColumn.HeaderText = "開始年月日"
        Me.開始年月日DataGridViewTextBoxColumn.Name = "開始年月日DataGridViewTextBoxColumn"
        '
        '中止年月日DataGridViewTextBoxColumn
        '
        Me.中止年月日DataGridViewTextBoxColumn.DataPropertyName = "中止年月日"
        Me.中止年月日DataGridViewTextBoxColumn.HeaderText = "中止年月日"
        Me.中止年月日DataGridViewTextBoxColumn.Name = "中止年月日DataGridViewTextBoxColumn"
        '
        '外泊日数DataGridViewTextBoxColumn
        '
        Me.外泊日数DataGridViewTextBoxColumn.DataPropertyName = "外泊日数"
        Me.外泊日数DataGridViewTextBoxColumn.HeaderText = "外泊日数"
        Me.外泊日数DataGridViewTextBoxColumn.Name = "外泊日数DataGridViewTextBoxColumn"
        '
        '保険給付率DataGridViewTextBoxColumn
        '
        Me.保険給付率DataGridViewTextBoxColumn.DataPropertyName = "保険給付率"
        Me.保険給付率DataGridViewTextBoxColumn.HeaderText = "保険給付率"
        Me.保険給付率DataGridViewTextBoxColumn.Name = "保険給付率DataGridViewTextBoxColumn"
        '
        '公費1給付率DataGridViewTextBoxColumn
        '
        Me.公費1給付率DataGridViewTextBoxColumn.DataPropertyName = "公費1給付率"
        Me.公費1給付率DataGridViewTextBoxColumn.HeaderText = "公費1給付率"
        Me.公費1給付率DataGridViewTextBoxColumn.Name = "公費1給付率DataGridViewTextBoxColumn"
        '
        '公費2給付率DataGridViewTextBoxColumn
        '
        Me.公費2給付率DataGridViewTextBoxColumn.DataPropertyName = "公費2給付率"
        Me.公費2給付率DataGridViewTextBoxColumn.HeaderText = "公費2給付率"
        Me.公費2給付率DataGridViewTextBoxColumn.Name = "公費2給付率DataGridViewTextBoxColumn"
        '
        '公費3給付率DataGridViewTextBoxColumn
        '
        Me.公費3給付率DataGridViewTextBoxColumn.DataPropertyName = "公費3給付率"
        Me.公費3給付率DataGridViewTextBoxColumn.HeaderText = "公費3給付率"
        Me.公費3給付率DataGridViewTextBoxColumn.Name = "公費3給付率DataGridViewTextBoxColumn"
        '
        '合計情報公費1サービス単位数DataGridViewTextBoxColumn
        '
        Me.合計情報公費1サービス単位数DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費1サービス単位数"
        Me.合計情報公費1サービス単位数DataGridViewTextBoxColumn.HeaderText = "合計情報公費1サービス単位数"
        Me.合計情報公費1サービス単位数DataGridViewTextBoxColumn.Name = "合計情報公費1サービス単位数DataGridViewTextBoxColumn"
        Me.合計情報公費1サービス単位数DataGridViewTextBoxColumn.Width = 220
        '
        '合計情報公費1請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費1請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費1請求額"
        Me.合計情報公費1請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費1請求額"
        Me.合計情報公費1請求額DataGridViewTextBoxColumn.Name = "合計情報公費1請求額DataGridViewTextBoxColumn"
        Me.合計情報公費1請求額DataGridViewTextBoxColumn.Width = 170
        '
        '合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費1緊急時施設療養費請求額"
        Me.合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費1緊急時施設療養費請求額"
        Me.合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn.Name = "合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn"
        Me.合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn.Width = 260
        '
        '合計情報公費1特定診療費請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費1特定診療費請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費1特定診療費請求額"
        Me.合計情報公費1特定診療費請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費1特定診療費請求額"
        Me.合計情報公費1特定診療費請求額DataGridViewTextBoxColumn.Name = "合計情報公費1特定診療費請求額DataGridViewTextBoxColumn"
        Me.合計情報公費1特定診療費請求額DataGridViewTextBoxColumn.Width = 220
        '
        '合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費1特定入所者介護サービス費等請求額"
        Me.合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費1特定入所者介護サービス費等請求額"
        Me.合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.Name = "合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn"
        Me.合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.Width = 310
        '
        '合計情報公費2サービス単位数DataGridViewTextBoxColumn
        '
        Me.合計情報公費2サービス単位数DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費2サービス単位数"
        Me.合計情報公費2サービス単位数DataGridViewTextBoxColumn.HeaderText = "合計情報公費2サービス単位数"
        Me.合計情報公費2サービス単位数DataGridViewTextBoxColumn.Name = "合計情報公費2サービス単位数DataGridViewTextBoxColumn"
        Me.合計情報公費2サービス単位数DataGridViewTextBoxColumn.Width = 220
        '
        '合計情報公費2請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費2請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費2請求額"
        Me.合計情報公費2請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費2請求額"
        Me.合計情報公費2請求額DataGridViewTextBoxColumn.Name = "合計情報公費2請求額DataGridViewTextBoxColumn"
        Me.合計情報公費2請求額DataGridViewTextBoxColumn.Width = 170
        '
        '合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費2緊急時施設療養費請求額"
        Me.合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費2緊急時施設療養費請求額"
        Me.合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn.Name = "合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn"
        Me.合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn.Width = 260
        '
        '合計情報公費2特定診療費請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費2特定診療費請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費2特定診療費請求額"
        Me.合計情報公費2特定診療費請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費2特定診療費請求額"
        Me.合計情報公費2特定診療費請求額DataGridViewTextBoxColumn.Name = "合計情報公費2特定診療費請求額DataGridViewTextBoxColumn"
        Me.合計情報公費2特定診療費請求額DataGridViewTextBoxColumn.Width = 220
        '
        '合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費2特定入所者介護サービス費等請求額"
        Me.合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費2特定入所者介護サービス費等請求額"
        Me.合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.Name = "合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn"
        Me.合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.Width = 310
        '
        '合計情報公費3サービス単位数DataGridViewTextBoxColumn
        '
        Me.合計情報公費3サービス単位数DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費3サービス単位数"
        Me.合計情報公費3サービス単位数DataGridViewTextBoxColumn.HeaderText = "合計情報公費3サービス単位数"
        Me.合計情報公費3サービス単位数DataGridViewTextBoxColumn.Name = "合計情報公費3サービス単位数DataGridViewTextBoxColumn"
        Me.合計情報公費3サービス単位数DataGridViewTextBoxColumn.Width = 220
        '
        '合計情報公費3請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費3請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費3請求額"
        Me.合計情報公費3請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費3請求額"
        Me.合計情報公費3請求額DataGridViewTextBoxColumn.Name = "合計情報公費3請求額DataGridViewTextBoxColumn"
        Me.合計情報公費3請求額DataGridViewTextBoxColumn.Width = 170
        '
        '合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費3緊急時施設療養費請求額"
        Me.合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費3緊急時施設療養費請求額"
        Me.合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn.Name = "合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn"
        Me.合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn.Width = 260
        '
        '合計情報公費3特定診療費請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費3特定診療費請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費3特定診療費請求額"
        Me.合計情報公費3特定診療費請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費3特定診療費請求額"
        Me.合計情報公費3特定診療費請求額DataGridViewTextBoxColumn.Name = "合計情報公費3特定診療費請求額DataGridViewTextBoxColumn"
        Me.合計情報公費3特定診療費請求額DataGridViewTextBoxColumn.Width = 220
        '
        '合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn
        '
        Me.合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費3特定入所者介護サービス費等請求額"
        Me.合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.HeaderText = "合計情報公費3特定入所者介護サービス費等請求額"
        Me.合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.Name = "合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn"
        Me.合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.Width = 310
        '
        '介護予防日常生活支援総合事業介護予防ケアマネジメント基本情報BindingSource
        '
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント基本情報BindingSource.DataMember = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報"
        Me.介護予防日常生活支援総合事業介護予防ケアマネジメント基本情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.Blue
        Me.lbl3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl3.ForeColor = System.Drawing.Color.White
        Me.lbl3.Location = New System.Drawing.Point(23, 376)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(93, 23)
        Me.lbl3.TabIndex = 20
        Me.lbl3.Text = "　集計情報"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Blue
        Me.TextBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(25, 252)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(182, 23)
        Me.TextBox1.TabIndex = 20
        Me.TextBox1.Text = "　明細情報(住所地特例)"
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.Blue
        Me.lbl2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.White
        Me.lbl2.Location = New System.Drawing.Point(23, 132)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(93, 23)
        Me.lbl2.TabIndex = 20
        Me.lbl2.Text = "　明細情報"
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Blue
        Me.lbl1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl1.ForeColor = System.Drawing.Color.White
        Me.lbl1.Location = New System.Drawing.Point(23, 18)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(93, 23)
        Me.lbl1.TabIndex = 20
        Me.lbl1.Text = "　基本情報"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(163, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 12)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "CSVファイル情報一覧（個人別）"
        '
        '特定診療費特別療養費情報BindingSource
        '
        Me.特定診療費特別療養費情報BindingSource.DataMember = "特定診療費・特別療養費情報"
        Me.特定診療費特別療養費情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '緊急時施設療養情報BindingSource
        '
        Me.緊急時施設療養情報BindingSource.DataMember = "緊急時施設療養情報"
        Me.緊急時施設療養情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '特定入所者介護サービス費用情報BindingSource
        '
        Me.特定入所者介護サービス費用情報BindingSource.DataMember = "特定入所者介護サービス費用情報"
        Me.特定入所者介護サービス費用情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '社会福祉法人軽減額情報BindingSource
        '
        Me.社会福祉法人軽減額情報BindingSource.DataMember = "社会福祉法人軽減額情報"
        Me.社会福祉法人軽減額情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '集計情報BindingSource
        '
        Me.集計情報BindingSource.DataMember = "集計情報"
        Me.集計情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '明細情報BindingSource
        '
        Me.明細情報BindingSource.DataMember = "明細情報"
        Me.明細情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '基本情報BindingSource
        '
        Me.基本情報BindingSource.DataMember = "基本情報"
        Me.基本情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求書別紙情報BindingSource
        '
        Me.介護給付費請求書別紙情報BindingSource.DataMember = "介護給付費請求書別紙情報"
        Me.介護給付費請求書別紙情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求書情報BindingSource
        '
        Me.介護給付費請求書情報BindingSource.DataMember = "介護給付費請求書情報"
        Me.介護給付費請求書情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '氏名
        '
        Me.氏名.Font = New System.Drawing.Font("HG正楷書体-PRO", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名.Location = New System.Drawing.Point(159, 80)
        Me.氏名.Name = "氏名"
        Me.氏名.Size = New System.Drawing.Size(117, 23)
        Me.氏名.TabIndex = 80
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
        Me.lblCSVファイル.Text = "Label5"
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
        'cmd保存
        '
        Me.cmd保存.Location = New System.Drawing.Point(922, 42)
        Me.cmd保存.Name = "cmd保存"
        Me.cmd保存.Size = New System.Drawing.Size(157, 40)
        Me.cmd保存.TabIndex = 82
        Me.cmd保存.Text = "CSV形式で保存"
        Me.cmd保存.UseVisualStyleBackColor = True
        '
        '実施年月
        '
        Me.実施年月.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.実施年月.Location = New System.Drawing.Point(159, 53)
        Me.実施年月.Name = "実施年月"
        Me.実施年月.Size = New System.Drawing.Size(65, 20)
        Me.実施年月.TabIndex = 81
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(104, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 76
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
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(87, 130)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(603, 80)
        Me.Panel2.TabIndex = 85
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(87, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "実施年月："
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
        '介護給付費請求書情報TableAdapter
        '
        Me.介護給付費請求書情報TableAdapter.ClearBeforeFill = True
        '
        '介護給付費請求書別紙情報TableAdapter
        '
        Me.介護給付費請求書別紙情報TableAdapter.ClearBeforeFill = True
        '
        '基本情報TableAdapter
        '
        Me.基本情報TableAdapter.ClearBeforeFill = True
        '
        '明細情報TableAdapter
        '
        Me.明細情報TableAdapter.ClearBeforeFill = True
        '
        '集計情報TableAdapter
        '
        Me.集計情報TableAdapter.ClearBeforeFill = True
        '
        '社会福祉法人軽減額情報TableAdapter
        '
        Me.社会福祉法人軽減額情報TableAdapter.ClearBeforeFill = True
        '
        '特定入所者介護サービス費用情報TableAdapter
        '
        Me.特定入所者介護サービス費用情報TableAdapter.ClearBeforeFill = True
        '
        '緊急時施設療養情報TableAdapter
        '
        Me.緊急時施設療養情報TableAdapter.ClearBeforeFill = True
        '
        '特定診療費_特別療養費情報TableAdapter
        '
        Me.特定診療費_特別療養費情報TableAdapter.ClearBeforeFill = True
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
        '介護予防日常生活支援総合事業請求書情報TableAdapter
        '
        Me.介護予防日常生活支援総合事業請求書情報TableAdapter.ClearBeforeFill = True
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
        Me.TableAdapterManager.介護予防日常生活支援総合事業請求書情報TableAdapter = Me.介護予防日常生活支援総合事業請求書情報TableAdapter
        Me.TableAdapterManager.介護区分TableAdapter = Nothing
        Me.TableAdapterManager.介護報酬割引率TableAdapter = Nothing
        Me.TableAdapterManager.介護支援事業者TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費単位数サービスコードTableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求明細書情報TableAdapter = Nothing
        Me.TableAdapterManager.介護給付費請求書別紙情報TableAdapter = Me.介護給付費請求書別紙情報TableAdapter
        Me.TableAdapterManager.介護給付費請求書情報TableAdapter = Me.介護給付費請求書情報TableAdapter
        Me.TableAdapterManager.介護記録サブTableAdapter = Nothing
        Me.TableAdapterManager.介護記録マスタTableAdapter = Nothing
        Me.TableAdapterManager.公費給付TableAdapter = Nothing
        Me.TableAdapterManager.共通項目TableAdapter = Nothing
        Me.TableAdapterManager.利用者負担段階区分TableAdapter = Nothing
        Me.TableAdapterManager.刻み数TableAdapter = Nothing
        Me.TableAdapterManager.区分支給限度基準額TableAdapter = Nothing
        Me.TableAdapterManager.地域区分TableAdapter = Nothing
        Me.TableAdapterManager.基本情報TableAdapter = Me.基本情報TableAdapter
        Me.TableAdapterManager.大正年号TableAdapter = Nothing
        Me.TableAdapterManager.実施年月TableAdapter = Nothing
        Me.TableAdapterManager.居住環境TableAdapter = Nothing
        Me.TableAdapterManager.帳票一覧1TableAdapter = Nothing
        Me.TableAdapterManager.帳票一覧TableAdapter = Nothing
        Me.TableAdapterManager.性別TableAdapter = Nothing
        Me.TableAdapterManager.明治年号TableAdapter = Nothing
        Me.TableAdapterManager.明細情報TableAdapter = Me.明細情報TableAdapter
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
        Me.TableAdapterManager.特定入所者介護サービス費用情報TableAdapter = Me.特定入所者介護サービス費用情報TableAdapter
        Me.TableAdapterManager.特定診療費_特別療養費情報TableAdapter = Me.特定診療費_特別療養費情報TableAdapter
        Me.TableAdapterManager.特定診療費1TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費TableAdapter = Nothing
        Me.TableAdapterManager.特定診療費情報TableAdapter = Nothing
        Me.TableAdapterManager.社会福祉法人軽減額情報TableAdapter = Me.社会福祉法人軽減額情報TableAdapter
        Me.TableAdapterManager.種類支給限度基準額TableAdapter = Nothing
        Me.TableAdapterManager.種類支給限度額TableAdapter = Nothing
        Me.TableAdapterManager.級地区分1TableAdapter = Nothing
        Me.TableAdapterManager.級地区分2TableAdapter = Nothing
        Me.TableAdapterManager.級地区分TableAdapter = Nothing
        Me.TableAdapterManager.級地区分別単位単価TableAdapter = Nothing
        Me.TableAdapterManager.給付管理票情報TableAdapter = Nothing
        Me.TableAdapterManager.給付管理票総括票情報TableAdapter = Nothing
        Me.TableAdapterManager.緊急時施設療養情報TableAdapter = Me.緊急時施設療養情報TableAdapter
        Me.TableAdapterManager.編集対象TableAdapter = Nothing
        Me.TableAdapterManager.自費支出記録TableAdapter = Nothing
        Me.TableAdapterManager.請求書TableAdapter = Nothing
        Me.TableAdapterManager.貼り付けエラーTableAdapter = Nothing
        Me.TableAdapterManager.郵便番号TableAdapter = Nothing
        Me.TableAdapterManager.集計情報TableAdapter = Me.集計情報TableAdapter
        Me.TableAdapterManager.食事費用TableAdapter = Nothing
        Me.TableAdapterManager.食事費用情報TableAdapter = Nothing
        '
        '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter
        '
        Me.介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter.ClearBeforeFill = True
        '
        '介護給付費請求業務H27FYTrialDataSetBindingSource
        '
        Me.介護給付費請求業務H27FYTrialDataSetBindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        Me.介護給付費請求業務H27FYTrialDataSetBindingSource.Position = 0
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
        '基本情報DataGridView
        '
        Me.基本情報DataGridView.AutoGenerateColumns = False
        Me.基本情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.基本情報DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.認定有効期間開始年月日DataGridViewTextBoxColumn, Me.認定有効期間終了年月日DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn28, Me.居宅介護支援事業所事業所番号DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.中止理由DataGridViewTextBoxColumn, Me.入所年月日DataGridViewTextBoxColumn, Me.退所年月日DataGridViewTextBoxColumn, Me.入所実日数DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn31, Me.退所後の状態コードDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.合計情報保険サービス単位数DataGridViewTextBoxColumn, Me.合計情報保険請求額DataGridViewTextBoxColumn, Me.合計情報保険利用者負担額DataGridViewTextBoxColumn, Me.合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn, Me.合計情報保険特定診療費請求額DataGridViewTextBoxColumn, Me.合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.合計情報公費1利用者負担額DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42, Me.合計情報公費2利用者負担額DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.合計情報公費3利用者負担額DataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50})
        Me.基本情報DataGridView.DataSource = Me.基本情報BindingSource
        Me.基本情報DataGridView.Location = New System.Drawing.Point(26, 47)
        Me.基本情報DataGridView.Name = "基本情報DataGridView"
        Me.基本情報DataGridView.RowTemplate.Height = 21
        Me.基本情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.基本情報DataGridView.TabIndex = 21
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "交換情報識別番号"
        Me.DataGridViewTextBoxColumn13.HeaderText = "交換情報識別番号"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 130
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "レコード種別コード"
        Me.DataGridViewTextBoxColumn14.HeaderText = "レコード種別コード"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "サービス提供年月"
        Me.DataGridViewTextBoxColumn15.HeaderText = "サービス提供年月"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "事業所番号"
        Me.DataGridViewTextBoxColumn16.HeaderText = "事業所番号"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "証記載保険者番号"
        Me.DataGridViewTextBoxColumn17.HeaderText = "証記載保険者番号"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 130
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "被保険者番号"
        Me.DataGridViewTextBoxColumn18.HeaderText = "被保険者番号"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 110
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "公費1負担者番号"
        Me.DataGridViewTextBoxColumn19.HeaderText = "公費1負担者番号"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 120
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "公費1受給者番号"
        Me.DataGridViewTextBoxColumn20.HeaderText = "公費1受給者番号"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 120
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "公費2負担者番号"
        Me.DataGridViewTextBoxColumn21.HeaderText = "公費2負担者番号"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 120
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "公費2受給者番号"
        Me.DataGridViewTextBoxColumn22.HeaderText = "公費2受給者番号"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 120
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "公費3負担者番号"
        Me.DataGridViewTextBoxColumn23.HeaderText = "公費3負担者番号"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 120
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "公費3受給者番号"
        Me.DataGridViewTextBoxColumn24.HeaderText = "公費3受給者番号"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "生年月日"
        Me.DataGridViewTextBoxColumn25.HeaderText = "生年月日"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "性別コード"
        Me.DataGridViewTextBoxColumn26.HeaderText = "性別コード"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "要介護状態区分コード"
        Me.DataGridViewTextBoxColumn27.HeaderText = "要介護状態区分コード"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 160
        '
        '認定有効期間開始年月日DataGridViewTextBoxColumn
        '
        Me.認定有効期間開始年月日DataGridViewTextBoxColumn.DataPropertyName = "認定有効期間開始年月日"
        Me.認定有効期間開始年月日DataGridViewTextBoxColumn.HeaderText = "認定有効期間開始年月日"
        Me.認定有効期間開始年月日DataGridViewTextBoxColumn.Name = "認定有効期間開始年月日DataGridViewTextBoxColumn"
        Me.認定有効期間開始年月日DataGridViewTextBoxColumn.Width = 170
        '
        '認定有効期間終了年月日DataGridViewTextBoxColumn
        '
        Me.認定有効期間終了年月日DataGridViewTextBoxColumn.DataPropertyName = "認定有効期間終了年月日"
        Me.認定有効期間終了年月日DataGridViewTextBoxColumn.HeaderText = "認定有効期間終了年月日"
        Me.認定有効期間終了年月日DataGridViewTextBoxColumn.Name = "認定有効期間終了年月日DataGridViewTextBoxColumn"
        Me.認定有効期間終了年月日DataGridViewTextBoxColumn.Width = 170
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "居宅サービス計画作成区分コード"
        Me.DataGridViewTextBoxColumn28.HeaderText = "居宅サービス計画作成区分コード"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 220
        '
        '居宅介護支援事業所事業所番号DataGridViewTextBoxColumn
        '
        Me.居宅介護支援事業所事業所番号DataGridViewTextBoxColumn.DataPropertyName = "居宅介護支援事業所事業所番号"
        Me.居宅介護支援事業所事業所番号DataGridViewTextBoxColumn.HeaderText = "居宅介護支援事業所事業所番号"
        Me.居宅介護支援事業所事業所番号DataGridViewTextBoxColumn.Name = "居宅介護支援事業所事業所番号DataGridViewTextBoxColumn"
        Me.居宅介護支援事業所事業所番号DataGridViewTextBoxColumn.Width = 200
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "開始年月日"
        Me.DataGridViewTextBoxColumn29.HeaderText = "開始年月日"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "中止年月日"
        Me.DataGridViewTextBoxColumn30.HeaderText = "中止年月日"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        '中止理由DataGridViewTextBoxColumn
        '
        Me.中止理由DataGridViewTextBoxColumn.DataPropertyName = "中止理由"
        Me.中止理由DataGridViewTextBoxColumn.HeaderText = "中止理由"
        Me.中止理由DataGridViewTextBoxColumn.Name = "中止理由DataGridViewTextBoxColumn"
        '
        '入所年月日DataGridViewTextBoxColumn
        '
        Me.入所年月日DataGridViewTextBoxColumn.DataPropertyName = "入所年月日"
        Me.入所年月日DataGridViewTextBoxColumn.HeaderText = "入所年月日"
        Me.入所年月日DataGridViewTextBoxColumn.Name = "入所年月日DataGridViewTextBoxColumn"
        '
        '退所年月日DataGridViewTextBoxColumn
        '
        Me.退所年月日DataGridViewTextBoxColumn.DataPropertyName = "退所年月日"
        Me.退所年月日DataGridViewTextBoxColumn.HeaderText = "退所年月日"
        Me.退所年月日DataGridViewTextBoxColumn.Name = "退所年月日DataGridViewTextBoxColumn"
        '
        '入所実日数DataGridViewTextBoxColumn
        '
        Me.入所実日数DataGridViewTextBoxColumn.DataPropertyName = "入所実日数"
        Me.入所実日数DataGridViewTextBoxColumn.HeaderText = "入所実日数"
        Me.入所実日数DataGridViewTextBoxColumn.Name = "入所実日数DataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "外泊日数"
        Me.DataGridViewTextBoxColumn31.HeaderText = "外泊日数"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        '退所後の状態コードDataGridViewTextBoxColumn
        '
        Me.退所後の状態コードDataGridViewTextBoxColumn.DataPropertyName = "退所後の状態コード"
        Me.退所後の状態コードDataGridViewTextBoxColumn.HeaderText = "退所後の状態コード"
        Me.退所後の状態コードDataGridViewTextBoxColumn.Name = "退所後の状態コードDataGridViewTextBoxColumn"
        Me.退所後の状態コードDataGridViewTextBoxColumn.Width = 130
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "保険給付率"
        Me.DataGridViewTextBoxColumn32.HeaderText = "保険給付率"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "公費1給付率"
        Me.DataGridViewTextBoxColumn33.HeaderText = "公費1給付率"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "公費2給付率"
        Me.DataGridViewTextBoxColumn34.HeaderText = "公費2給付率"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "公費3給付率"
        Me.DataGridViewTextBoxColumn35.HeaderText = "公費3給付率"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        '合計情報保険サービス単位数DataGridViewTextBoxColumn
        '
        Me.合計情報保険サービス単位数DataGridViewTextBoxColumn.DataPropertyName = "合計情報保険サービス単位数"
        Me.合計情報保険サービス単位数DataGridViewTextBoxColumn.HeaderText = "合計情報保険サービス単位数"
        Me.合計情報保険サービス単位数DataGridViewTextBoxColumn.Name = "合計情報保険サービス単位数DataGridViewTextBoxColumn"
        Me.合計情報保険サービス単位数DataGridViewTextBoxColumn.Width = 210
        '
        '合計情報保険請求額DataGridViewTextBoxColumn
        '
        Me.合計情報保険請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報保険請求額"
        Me.合計情報保険請求額DataGridViewTextBoxColumn.HeaderText = "合計情報保険請求額"
        Me.合計情報保険請求額DataGridViewTextBoxColumn.Name = "合計情報保険請求額DataGridViewTextBoxColumn"
        Me.合計情報保険請求額DataGridViewTextBoxColumn.Width = 170
        '
        '合計情報保険利用者負担額DataGridViewTextBoxColumn
        '
        Me.合計情報保険利用者負担額DataGridViewTextBoxColumn.DataPropertyName = "合計情報保険利用者負担額"
        Me.合計情報保険利用者負担額DataGridViewTextBoxColumn.HeaderText = "合計情報保険利用者負担額"
        Me.合計情報保険利用者負担額DataGridViewTextBoxColumn.Name = "合計情報保険利用者負担額DataGridViewTextBoxColumn"
        Me.合計情報保険利用者負担額DataGridViewTextBoxColumn.Width = 200
        '
        '合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn
        '
        Me.合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報保険緊急時施設療養費請求額"
        Me.合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn.HeaderText = "合計情報保険緊急時施設療養費請求額"
        Me.合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn.Name = "合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn"
        Me.合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn.Width = 260
        '
        '合計情報保険特定診療費請求額DataGridViewTextBoxColumn
        '
        Me.合計情報保険特定診療費請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報保険特定診療費請求額"
        Me.合計情報保険特定診療費請求額DataGridViewTextBoxColumn.HeaderText = "合計情報保険特定診療費請求額"
        Me.合計情報保険特定診療費請求額DataGridViewTextBoxColumn.Name = "合計情報保険特定診療費請求額DataGridViewTextBoxColumn"
        Me.合計情報保険特定診療費請求額DataGridViewTextBoxColumn.Width = 220
        '
        '合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn
        '
        Me.合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.DataPropertyName = "合計情報保険特定入所者介護サービス費等請求額"
        Me.合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.HeaderText = "合計情報保険特定入所者介護サービス費等請求額"
        Me.合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.Name = "合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn"
        Me.合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn.Width = 310
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "合計情報公費1サービス単位数"
        Me.DataGridViewTextBoxColumn36.HeaderText = "合計情報公費1サービス単位数"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Width = 220
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "合計情報公費1請求額"
        Me.DataGridViewTextBoxColumn37.HeaderText = "合計情報公費1請求額"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Width = 170
        '
        '合計情報公費1利用者負担額DataGridViewTextBoxColumn
        '
        Me.合計情報公費1利用者負担額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費1利用者負担額"
        Me.合計情報公費1利用者負担額DataGridViewTextBoxColumn.HeaderText = "合計情報公費1利用者負担額"
        Me.合計情報公費1利用者負担額DataGridViewTextBoxColumn.Name = "合計情報公費1利用者負担額DataGridViewTextBoxColumn"
        Me.合計情報公費1利用者負担額DataGridViewTextBoxColumn.Width = 200
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "合計情報公費1緊急時施設療養費請求額"
        Me.DataGridViewTextBoxColumn38.HeaderText = "合計情報公費1緊急時施設療養費請求額"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Width = 260
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "合計情報公費1特定診療費請求額"
        Me.DataGridViewTextBoxColumn39.HeaderText = "合計情報公費1特定診療費請求額"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.Width = 220
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "合計情報公費1特定入所者介護サービス費等請求額"
        Me.DataGridViewTextBoxColumn40.HeaderText = "合計情報公費1特定入所者介護サービス費等請求額"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Width = 310
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "合計情報公費2サービス単位数"
        Me.DataGridViewTextBoxColumn41.HeaderText = "合計情報公費2サービス単位数"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Width = 220
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "合計情報公費2請求額"
        Me.DataGridViewTextBoxColumn42.HeaderText = "合計情報公費2請求額"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Width = 170
        '
        '合計情報公費2利用者負担額DataGridViewTextBoxColumn
        '
        Me.合計情報公費2利用者負担額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費2利用者負担額"
        Me.合計情報公費2利用者負担額DataGridViewTextBoxColumn.HeaderText = "合計情報公費2利用者負担額"
        Me.合計情報公費2利用者負担額DataGridViewTextBoxColumn.Name = "合計情報公費2利用者負担額DataGridViewTextBoxColumn"
        Me.合計情報公費2利用者負担額DataGridViewTextBoxColumn.Width = 220
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "合計情報公費2緊急時施設療養費請求額"
        Me.DataGridViewTextBoxColumn43.HeaderText = "合計情報公費2緊急時施設療養費請求額"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.Width = 260
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "合計情報公費2特定診療費請求額"
        Me.DataGridViewTextBoxColumn44.HeaderText = "合計情報公費2特定診療費請求額"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 220
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "合計情報公費2特定入所者介護サービス費等請求額"
        Me.DataGridViewTextBoxColumn45.HeaderText = "合計情報公費2特定入所者介護サービス費等請求額"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Width = 310
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "合計情報公費3サービス単位数"
        Me.DataGridViewTextBoxColumn46.HeaderText = "合計情報公費3サービス単位数"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Width = 220
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "合計情報公費3請求額"
        Me.DataGridViewTextBoxColumn47.HeaderText = "合計情報公費3請求額"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Width = 170
        '
        '合計情報公費3利用者負担額DataGridViewTextBoxColumn
        '
        Me.合計情報公費3利用者負担額DataGridViewTextBoxColumn.DataPropertyName = "合計情報公費3利用者負担額"
        Me.合計情報公費3利用者負担額DataGridViewTextBoxColumn.HeaderText = "合計情報公費3利用者負担額"
        Me.合計情報公費3利用者負担額DataGridViewTextBoxColumn.Name = "合計情報公費3利用者負担額DataGridViewTextBoxColumn"
        Me.合計情報公費3利用者負担額DataGridViewTextBoxColumn.Width = 220
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "合計情報公費3緊急時施設療養費請求額"
        Me.DataGridViewTextBoxColumn48.HeaderText = "合計情報公費3緊急時施設療養費請求額"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Width = 260
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "合計情報公費3特定診療費請求額"
        Me.DataGridViewTextBoxColumn49.HeaderText = "合計情報公費3特定診療費請求額"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Width = 220
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "合計情報公費3特定入所者介護サービス費等請求額"
        Me.DataGridViewTextBoxColumn50.HeaderText = "合計情報公費3特定入所者介護サービス費等請求額"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Width = 310
        '
        '明細情報DataGridView
        '
        Me.明細情報DataGridView.AutoGenerateColumns = False
        Me.明細情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.明細情報DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68})
        Me.明細情報DataGridView.DataSource = Me.明細情報BindingSource
        Me.明細情報DataGridView.Location = New System.Drawing.Point(25, 158)
        Me.明細情報DataGridView.Name = "明細情報DataGridView"
        Me.明細情報DataGridView.RowTemplate.Height = 21
        Me.明細情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.明細情報DataGridView.TabIndex = 22
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "交換情報識別番号"
        Me.DataGridViewTextBoxColumn51.HeaderText = "交換情報識別番号"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Width = 130
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "レコード種別コード"
        Me.DataGridViewTextBoxColumn52.HeaderText = "レコード種別コード"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Width = 120
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "サービス提供年月"
        Me.DataGridViewTextBoxColumn53.HeaderText = "サービス提供年月"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.Width = 120
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "事業所番号"
        Me.DataGridViewTextBoxColumn54.HeaderText = "事業所番号"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.DataPropertyName = "証記載保険者番号"
        Me.DataGridViewTextBoxColumn55.HeaderText = "証記載保険者番号"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Width = 130
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.DataPropertyName = "被保険者番号"
        Me.DataGridViewTextBoxColumn56.HeaderText = "被保険者番号"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Width = 110
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.DataPropertyName = "サービス種類コード"
        Me.DataGridViewTextBoxColumn57.HeaderText = "サービス種類コード"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Width = 130
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.DataPropertyName = "サービス項目コード"
        Me.DataGridViewTextBoxColumn58.HeaderText = "サービス項目コード"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.Width = 130
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.DataPropertyName = "単位数"
        Me.DataGridViewTextBoxColumn59.HeaderText = "単位数"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.DataPropertyName = "日数_回数"
        Me.DataGridViewTextBoxColumn60.HeaderText = "日数_回数"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "公費1対象日数_回数"
        Me.DataGridViewTextBoxColumn61.HeaderText = "公費1対象日数_回数"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Width = 150
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "公費2対象日数_回数"
        Me.DataGridViewTextBoxColumn62.HeaderText = "公費2対象日数_回数"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.Width = 150
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "公費3対象日数_回数"
        Me.DataGridViewTextBoxColumn63.HeaderText = "公費3対象日数_回数"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.Width = 150
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "サービス単位数"
        Me.DataGridViewTextBoxColumn64.HeaderText = "サービス単位数"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.Width = 120
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "公費1対象サービス単位数"
        Me.DataGridViewTextBoxColumn65.HeaderText = "公費1対象サービス単位数"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.Width = 170
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "公費2対象サービス単位数"
        Me.DataGridViewTextBoxColumn66.HeaderText = "公費2対象サービス単位数"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.Width = 170
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "公費3対象サービス単位数"
        Me.DataGridViewTextBoxColumn67.HeaderText = "公費3対象サービス単位数"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.Width = 170
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.DataPropertyName = "摘要"
        Me.DataGridViewTextBoxColumn68.HeaderText = "摘要"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        '
        '集計情報DataGridView
        '
        Me.集計情報DataGridView.AutoGenerateColumns = False
        Me.集計情報DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.集計情報DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89, Me.DataGridViewTextBoxColumn90, Me.DataGridViewTextBoxColumn91, Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100, Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102, Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104, Me.DataGridViewTextBoxColumn105, Me.DataGridViewTextBoxColumn106})
        Me.集計情報DataGridView.DataSource = Me.集計情報BindingSource
        Me.集計情報DataGridView.Location = New System.Drawing.Point(27, 278)
        Me.集計情報DataGridView.Name = "集計情報DataGridView"
        Me.集計情報DataGridView.RowTemplate.Height = 21
        Me.集計情報DataGridView.Size = New System.Drawing.Size(945, 80)
        Me.集計情報DataGridView.TabIndex = 23
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.DataPropertyName = "交換情報識別番号"
        Me.DataGridViewTextBoxColumn69.HeaderText = "交換情報識別番号"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.Width = 130
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.DataPropertyName = "レコード種別コード"
        Me.DataGridViewTextBoxColumn70.HeaderText = "レコード種別コード"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.Width = 120
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.DataPropertyName = "サービス提供年月"
        Me.DataGridViewTextBoxColumn71.HeaderText = "サービス提供年月"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.Width = 120
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.DataPropertyName = "事業所番号"
        Me.DataGridViewTextBoxColumn72.HeaderText = "事業所番号"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.DataPropertyName = "証記載保険者番号"
        Me.DataGridViewTextBoxColumn73.HeaderText = "証記載保険者番号"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.Width = 130
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.DataPropertyName = "被保険者番号"
        Me.DataGridViewTextBoxColumn74.HeaderText = "被保険者番号"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.Width = 110
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.DataPropertyName = "サービス種類コード"
        Me.DataGridViewTextBoxColumn75.HeaderText = "サービス種類コード"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.Width = 120
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.DataPropertyName = "サービス実日数"
        Me.DataGridViewTextBoxColumn76.HeaderText = "サービス実日数"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.Width = 110
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.DataPropertyName = "計画単位数"
        Me.DataGridViewTextBoxColumn77.HeaderText = "計画単位数"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.DataPropertyName = "限度額管理対象単位数"
        Me.DataGridViewTextBoxColumn78.HeaderText = "限度額管理対象単位数"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.Width = 150
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "限度額管理対象外単位数"
        Me.DataGridViewTextBoxColumn79.HeaderText = "限度額管理対象外単位数"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.Width = 170
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "短期入所計画日数"
        Me.DataGridViewTextBoxColumn80.HeaderText = "短期入所計画日数"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.Width = 140
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.DataPropertyName = "短期入所実日数"
        Me.DataGridViewTextBoxColumn81.HeaderText = "短期入所実日数"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.Width = 140
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.DataPropertyName = "保険単位数合計"
        Me.DataGridViewTextBoxColumn82.HeaderText = "保険単位数合計"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.Width = 140
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.DataPropertyName = "保険単位数単価"
        Me.DataGridViewTextBoxColumn83.HeaderText = "保険単位数単価"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.Width = 120
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.DataPropertyName = "保険請求額"
        Me.DataGridViewTextBoxColumn84.HeaderText = "保険請求額"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.DataPropertyName = "保険利用者負担額"
        Me.DataGridViewTextBoxColumn85.HeaderText = "保険利用者負担額"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.Width = 130
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.DataPropertyName = "公費1単位数合計"
        Me.DataGridViewTextBoxColumn86.HeaderText = "公費1単位数合計"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.Width = 120
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.DataPropertyName = "公費1請求額"
        Me.DataGridViewTextBoxColumn87.HeaderText = "公費1請求額"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.DataPropertyName = "公費1本人負担額"
        Me.DataGridViewTextBoxColumn88.HeaderText = "公費1本人負担額"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.Width = 120
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.DataPropertyName = "公費2単位数合計"
        Me.DataGridViewTextBoxColumn89.HeaderText = "公費2単位数合計"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.Width = 120
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.DataPropertyName = "公費2請求額"
        Me.DataGridViewTextBoxColumn90.HeaderText = "公費2請求額"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        '
        'DataGridViewTextBoxColumn91
        '
        Me.DataGridViewTextBoxColumn91.DataPropertyName = "公費2本人負担額"
        Me.DataGridViewTextBoxColumn91.HeaderText = "公費2本人負担額"
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.Width = 120
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.DataPropertyName = "公費3単位数合計"
        Me.DataGridViewTextBoxColumn92.HeaderText = "公費3単位数合計"
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.Width = 120
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.DataPropertyName = "公費3請求額"
        Me.DataGridViewTextBoxColumn93.HeaderText = "公費3請求額"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.DataPropertyName = "公費3本人負担額"
        Me.DataGridViewTextBoxColumn94.HeaderText = "公費3本人負担額"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.Width = 120
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.DataPropertyName = "保険分出来高医療費単位数合計"
        Me.DataGridViewTextBoxColumn95.HeaderText = "保険分出来高医療費単位数合計"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.Width = 220
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.DataPropertyName = "保険分出来高医療費請求額"
        Me.DataGridViewTextBoxColumn96.HeaderText = "保険分出来高医療費請求額"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.Width = 200
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.DataPropertyName = "保険分出来高医療費利用者負担額"
        Me.DataGridViewTextBoxColumn97.HeaderText = "保険分出来高医療費利用者負担額"
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.Width = 250
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.DataPropertyName = "公費1分出来高医療費単位数合計"
        Me.DataGridViewTextBoxColumn98.HeaderText = "公費1分出来高医療費単位数合計"
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.Width = 240
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.DataPropertyName = "公費1分出来高医療費請求額"
        Me.DataGridViewTextBoxColumn99.HeaderText = "公費1分出来高医療費請求額"
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.Width = 200
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.DataPropertyName = "公費1分出来高医療費本人負担額"
        Me.DataGridViewTextBoxColumn100.HeaderText = "公費1分出来高医療費本人負担額"
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.Width = 250
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.DataPropertyName = "公費2分出来高医療費単位数合計"
        Me.DataGridViewTextBoxColumn101.HeaderText = "公費2分出来高医療費単位数合計"
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.Width = 240
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.DataPropertyName = "公費2分出来高医療費請求額"
        Me.DataGridViewTextBoxColumn102.HeaderText = "公費2分出来高医療費請求額"
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        Me.DataGridViewTextBoxColumn102.Width = 200
        '
        'DataGridViewTextBoxColumn103
        '
        Me.DataGridViewTextBoxColumn103.DataPropertyName = "公費2分出来高医療費本人負担額"
        Me.DataGridViewTextBoxColumn103.HeaderText = "公費2分出来高医療費本人負担額"
        Me.DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        Me.DataGridViewTextBoxColumn103.Width = 250
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.DataPropertyName = "公費3分出来高医療費単位数合計"
        Me.DataGridViewTextBoxColumn104.HeaderText = "公費3分出来高医療費単位数合計"
        Me.DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        Me.DataGridViewTextBoxColumn104.Width = 240
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.DataPropertyName = "公費3分出来高医療費請求額"
        Me.DataGridViewTextBoxColumn105.HeaderText = "公費3分出来高医療費請求額"
        Me.DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        Me.DataGridViewTextBoxColumn105.Width = 200
        '
        'DataGridViewTextBoxColumn106
        '
        Me.DataGridViewTextBoxColumn106.DataPropertyName = "公費3分出来高医療費本人負担額"
        Me.DataGridViewTextBoxColumn106.HeaderText = "公費3分出来高医療費本人負担額"
        Me.DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        Me.DataGridViewTextBoxColumn106.Width = 240
        '
        'CSV形式データ保存2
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
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CSV形式データ保存2"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CSV形式データ保存"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.介護予防日常生活支援総合事業請求書情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業請求書情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.介護予防ケアマネ集計情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業介護予防ケアマネジメント集計情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報住所地特例BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防ケアマネ明細情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業介護予防ケアマネジメント明細情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防ケアマネ基本情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護予防日常生活支援総合事業介護予防ケアマネジメント基本情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定診療費特別療養費情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.緊急時施設療養情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定入所者介護サービス費用情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.社会福祉法人軽減額情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.集計情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.基本情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求書別紙情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求書情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        CType(Me.介護給付費請求業務H27FYTrialDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.基本情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.集計情報DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
