<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 提供サービス_実績フォロー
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
    ' The rest of the layout is in InitializeComponentPart2 to Part6; Part5 is at the end of this file.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnl日常生活支援総合事業 = New System.Windows.Forms.Panel()
        Me.tgl通所型独自定率 = New System.Windows.Forms.RadioButton()
        Me.tgl訪問型独自定率 = New System.Windows.Forms.RadioButton()
        Me.tglその他見守り定率 = New System.Windows.Forms.RadioButton()
        Me.tglその他配食定率 = New System.Windows.Forms.RadioButton()
        Me.tgl通所型独自 = New System.Windows.Forms.RadioButton()
        Me.tglその他その他定額 = New System.Windows.Forms.RadioButton()
        Me.tglその他その他定率 = New System.Windows.Forms.RadioButton()
        Me.tglその他見守り定額 = New System.Windows.Forms.RadioButton()
        Me.tglその他配食定額 = New System.Windows.Forms.RadioButton()
        Me.tgl通所型独自定額 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防ケアマネ = New System.Windows.Forms.RadioButton()
        Me.tgl通所型 = New System.Windows.Forms.RadioButton()
        Me.tgl訪問型独自定額 = New System.Windows.Forms.RadioButton()
        Me.tgl訪問型独自 = New System.Windows.Forms.RadioButton()
        Me.tgl訪問型 = New System.Windows.Forms.RadioButton()
        Me.rdb日常生活支援総合事業 = New System.Windows.Forms.RadioButton()
        Me.tgl認知症対応型通所介護 = New System.Windows.Forms.RadioButton()
        Me.tgl地域密着型特定施設入居者生活介護短期利用以外 = New System.Windows.Forms.RadioButton()
        Me.tgl特定入所者介護地域密着型 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防認知症対応型共同生活介護短期利用以外 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防小規模多機能型居宅介護短期利用 = New System.Windows.Forms.RadioButton()
        Me.tgl複合型サービス短期利用 = New System.Windows.Forms.RadioButton()
        Me.tgl複合型サービス短期利用以外 = New System.Windows.Forms.RadioButton()
        Me.tgl認知症対応型共同生活介護短期利用 = New System.Windows.Forms.RadioButton()
        Me.tgl認知症対応型共同生活介護短期利用以外 = New System.Windows.Forms.RadioButton()
        Me.tgl小規模多機能型居宅介護短期利用 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防小規模多機能型居宅介護短期利用以外 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防認知症対応型共同生活介護短期利用 = New System.Windows.Forms.RadioButton()
        Me.tgl地域密着型通所介護 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防認知症対応型通所介護 = New System.Windows.Forms.RadioButton()
        Me.tgl地域密着型介護老人福祉施設入所者生活介護 = New System.Windows.Forms.RadioButton()
        Me.tgl小規模多機能型居宅介護短期利用以外 = New System.Windows.Forms.RadioButton()
        Me.tgl地域密着型特定施設入居者生活介護短期利用 = New System.Windows.Forms.RadioButton()
        Me.tgl夜間対応型訪問介護 = New System.Windows.Forms.RadioButton()
        Me.tgl定期巡回随時対応訪問介護訪問看護 = New System.Windows.Forms.RadioButton()
        Me.txt本人負担額 = New System.Windows.Forms.TextBox()
        Me.txt公費給付2 = New System.Windows.Forms.TextBox()
        Me.txt公費給付1 = New System.Windows.Forms.TextBox()
        Me.lbl円 = New System.Windows.Forms.Label()
        Me.lbl本人負担額 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.btn記入要領 = New System.Windows.Forms.Button()
        Me.txtサービスコード = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.cmd削除 = New System.Windows.Forms.Button()
        Me.cmd入力 = New System.Windows.Forms.Button()
        Me.時間帯2 = New System.Windows.Forms.TextBox()
        Me.摘要 = New System.Windows.Forms.TextBox()
        Me.時間帯1 = New System.Windows.Forms.TextBox()
        Me.回数 = New System.Windows.Forms.TextBox()
        Me.cbo介護報酬割引率 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.共通項目BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.共通項目TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.共通項目TableAdapter()
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager()
        Me.サービス提供事業者TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.サービス提供事業者TableAdapter()
        Me.サービス提供事業者BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費単位数サービスコードTableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護給付費単位数サービスコードTableAdapter()
        Me.介護給付費単位数サービスコードBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.請求書TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.請求書TableAdapter()
        Me.請求書BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第六TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第六TableAdapter()
        Me.様式第六BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第二TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第二TableAdapter()
        Me.様式第二BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第七TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第七TableAdapter()
        Me.様式第七BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第四TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第四TableAdapter()
        Me.様式第四BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第三TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第三TableAdapter()
        Me.様式第三BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第五TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第五TableAdapter()
        Me.様式第五BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.明細情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.明細情報TableAdapter()
        Me.明細情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第十BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第十TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第十TableAdapter()
        Me.様式第九BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第九TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第九TableAdapter()
        Me.様式第八BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第八TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第八TableAdapter()
        Me.介護記録マスタBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護記録マスタTableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護記録マスタTableAdapter()
        Me.介護記録サブBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護記録サブTableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護記録サブTableAdapter()
        Me.サービス提供票BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.サービス提供票TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.サービス提供票TableAdapter()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdb地域密着型 = New System.Windows.Forms.RadioButton()
        Me.rdb介護給付 = New System.Windows.Forms.RadioButton()
        Me.rdb予防給付 = New System.Windows.Forms.RadioButton()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btn閉じる = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdAddNew = New System.Windows.Forms.Button()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.txt食事費用 = New System.Windows.Forms.TextBox()
        Me.pnl食事費用 = New System.Windows.Forms.Panel()
        Me.txt食事提供費請求額 = New System.Windows.Forms.TextBox()
        Me.txt標準負担額_月額 = New System.Windows.Forms.TextBox()
        Me.txt食事提供費合計 = New System.Windows.Forms.TextBox()
        Me.txt食事提供延べ日数 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.食事費用情報BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.食事費用情報TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.食事費用情報TableAdapter()
        Me.txt標準負担額_日額 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cboサービスコード = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.cbo実施年月 = New System.Windows.Forms.ComboBox()
        Me.氏名 = New System.Windows.Forms.TextBox()
        Me.txt整理番号 = New System.Windows.Forms.TextBox()
        Me.よみ = New System.Windows.Forms.TextBox()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.cmdFirst = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pnl介護給付 = New System.Windows.Forms.Panel()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.pnl介護予防 = New System.Windows.Forms.Panel()
        Me.tgl介護予防短期入所生活介護 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防訪問入浴介護 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防福祉用具貸与 = New System.Windows.Forms.RadioButton()
        Me.tgl特定入所者介護予防 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防支援 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防通所リハ = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防通所介護 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防特定施設入居者生活介護 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防短期入所療養医療施設 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防療養管理指導 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防訪問リハ = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防短期入所療養老健 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防訪問看護 = New System.Windows.Forms.RadioButton()
        Me.tgl介護予防訪問介護 = New System.Windows.Forms.RadioButton()
        Me.pnl地域密着型 = New System.Windows.Forms.Panel()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.tgl居宅介護支援 = New System.Windows.Forms.RadioButton()
        Me.tgl福祉用具貸与 = New System.Windows.Forms.RadioButton()
        Me.tgl短期入所生活 = New System.Windows.Forms.RadioButton()
        Me.tgl訪問看護 = New System.Windows.Forms.RadioButton()
        Me.tgl特定施設入居者生活介護短期利用 = New System.Windows.Forms.RadioButton()
        Me.tgl特定施設入居者生活介護短期利用以外 = New System.Windows.Forms.RadioButton()
        Me.tgl通所リハ = New System.Windows.Forms.RadioButton()
        Me.tgl特定入所者介護 = New System.Windows.Forms.RadioButton()
        Me.tgl介護老人療養施設 = New System.Windows.Forms.RadioButton()
        Me.tgl介護老人保健施設 = New System.Windows.Forms.RadioButton()
        Me.tgl介護老人福祉施設 = New System.Windows.Forms.RadioButton()
        Me.tgl短期入所療養医療 = New System.Windows.Forms.RadioButton()
        Me.tgl短期入所療養老健 = New System.Windows.Forms.RadioButton()
        Me.tgl通所介護 = New System.Windows.Forms.RadioButton()
        Me.tgl居宅療養管理指導 = New System.Windows.Forms.RadioButton()
        Me.tgl訪問リハ = New System.Windows.Forms.RadioButton()
        Me.tgl訪問入浴介護 = New System.Windows.Forms.RadioButton()
        Me.tgl訪問介護 = New System.Windows.Forms.RadioButton()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.lbl22 = New System.Windows.Forms.Label()
        Me.lbl23 = New System.Windows.Forms.Label()
        Me.lbl24 = New System.Windows.Forms.Label()
        Me.lbl25 = New System.Windows.Forms.Label()
        Me.lbl26 = New System.Windows.Forms.Label()
        Me.lbl27 = New System.Windows.Forms.Label()
        Me.lbl28 = New System.Windows.Forms.Label()
        Me.lbl29 = New System.Windows.Forms.Label()
        Me.lbl30 = New System.Windows.Forms.Label()
        Me.lbl31 = New System.Windows.Forms.Label()
        Me.DayofWeek1 = New System.Windows.Forms.Label()
        Me.DayofWeek2 = New System.Windows.Forms.Label()
        Me.DayofWeek3 = New System.Windows.Forms.Label()
        Me.DayofWeek4 = New System.Windows.Forms.Label()
        Me.DayofWeek5 = New System.Windows.Forms.Label()
        Me.DayofWeek6 = New System.Windows.Forms.Label()
        Me.DayofWeek7 = New System.Windows.Forms.Label()
        Me.DayofWeek8 = New System.Windows.Forms.Label()
        Me.DayofWeek9 = New System.Windows.Forms.Label()
        Me.DayofWeek10 = New System.Windows.Forms.Label()
        Me.DayofWeek11 = New System.Windows.Forms.Label()
        Me.DayofWeek12 = New System.Windows.Forms.Label()
        Me.DayofWeek13 = New System.Windows.Forms.Label()
        Me.DayofWeek14 = New System.Windows.Forms.Label()
        Me.DayofWeek15 = New System.Windows.Forms.Label()
        Me.DayofWeek16 = New System.Windows.Forms.Label()
        Me.DayofWeek17 = New System.Windows.Forms.Label()
        Me.DayofWeek18 = New System.Windows.Forms.Label()
        Me.DayofWeek19 = New System.Windows.Forms.Label()
        Me.DayofWeek20 = New System.Windows.Forms.Label()
        Me.DayofWeek21 = New System.Windows.Forms.Label()
        Me.DayofWeek22 = New System.Windows.Forms.Label()
        Me.DayofWeek23 = New System.Windows.Forms.Label()
        Me.DayofWeek24 = New System.Windows.Forms.Label()
        Me.DayofWeek25 = New System.Windows.Forms.Label()
        Me.DayofWeek26 = New System.Windows.Forms.Label()
        Me.DayofWeek27 = New System.Windows.Forms.Label()
        Me.DayofWeek28 = New System.Windows.Forms.Label()
        Me.DayofWeek29 = New System.Windows.Forms.Label()
        Me.DayofWeek30 = New System.Windows.Forms.Label()
        Me.DayofWeek31 = New System.Windows.Forms.Label()
        Me.lbl計1 = New System.Windows.Forms.Label()
        Me.lbl計2 = New System.Windows.Forms.Label()
        Me.lbl計3 = New System.Windows.Forms.Label()
        Me.lbl計4 = New System.Windows.Forms.Label()
        Me.lbl計5 = New System.Windows.Forms.Label()
        Me.lbl計6 = New System.Windows.Forms.Label()
        Me.lbl計7 = New System.Windows.Forms.Label()
        Me.lbl計8 = New System.Windows.Forms.Label()
        Me.lbl計9 = New System.Windows.Forms.Label()
        Me.lbl計10 = New System.Windows.Forms.Label()
        Me.lbl計11 = New System.Windows.Forms.Label()
        Me.lbl計12 = New System.Windows.Forms.Label()
        Me.lbl計13 = New System.Windows.Forms.Label()
        Me.lbl計14 = New System.Windows.Forms.Label()
        Me.lbl計15 = New System.Windows.Forms.Label()
        Me.lbl計16 = New System.Windows.Forms.Label()
        Me.lbl計17 = New System.Windows.Forms.Label()
        Me.lbl計18 = New System.Windows.Forms.Label()
        Me.lbl計19 = New System.Windows.Forms.Label()
        Me.lbl計20 = New System.Windows.Forms.Label()
        Me.lbl計21 = New System.Windows.Forms.Label()
        Me.lbl計22 = New System.Windows.Forms.Label()
        Me.lbl計23 = New System.Windows.Forms.Label()
        Me.lbl計24 = New System.Windows.Forms.Label()
        Me.lbl計25 = New System.Windows.Forms.Label()
        Me.lbl計26 = New System.Windows.Forms.Label()
        Me.lbl計27 = New System.Windows.Forms.Label()
        Me.lbl計28 = New System.Windows.Forms.Label()
        Me.lbl計29 = New System.Windows.Forms.Label()
        Me.lbl計30 = New System.Windows.Forms.Label()
        Me.lbl計31 = New System.Windows.Forms.Label()
        Me.lbl実1 = New System.Windows.Forms.Label()
        Me.lbl実2 = New System.Windows.Forms.Label()
        Me.lbl実3 = New System.Windows.Forms.Label()
        Me.lbl実4 = New System.Windows.Forms.Label()
        Me.lbl実5 = New System.Windows.Forms.Label()
        Me.lbl実6 = New System.Windows.Forms.Label()
        Me.lbl実7 = New System.Windows.Forms.Label()
        Me.lbl実8 = New System.Windows.Forms.Label()
        Me.lbl実9 = New System.Windows.Forms.Label()
        Me.lbl実10 = New System.Windows.Forms.Label()
        Me.lbl実11 = New System.Windows.Forms.Label()
        Me.lbl実12 = New System.Windows.Forms.Label()
        Me.lbl実13 = New System.Windows.Forms.Label()
        Me.lbl実14 = New System.Windows.Forms.Label()
        Me.lbl実15 = New System.Windows.Forms.Label()
        Me.lbl実16 = New System.Windows.Forms.Label()
        Me.lbl実17 = New System.Windows.Forms.Label()
        Me.lbl実18 = New System.Windows.Forms.Label()
        Me.lbl実19 = New System.Windows.Forms.Label()
        Me.lbl実20 = New System.Windows.Forms.Label()
        Me.lbl実21 = New System.Windows.Forms.Label()
        Me.lbl実22 = New System.Windows.Forms.Label()
        Me.lbl実23 = New System.Windows.Forms.Label()
        Me.lbl実24 = New System.Windows.Forms.Label()
        Me.lbl実25 = New System.Windows.Forms.Label()
        Me.lbl実26 = New System.Windows.Forms.Label()
        Me.lbl実27 = New System.Windows.Forms.Label()
        Me.lbl実28 = New System.Windows.Forms.Label()
        Me.lbl実29 = New System.Windows.Forms.Label()
        Me.lbl実30 = New System.Windows.Forms.Label()
        Me.lbl実31 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.txt一括日数 = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.tgl計画 = New System.Windows.Forms.RadioButton()
        Me.tgl計画削除 = New System.Windows.Forms.RadioButton()
        Me.tgl実績 = New System.Windows.Forms.RadioButton()
        Me.tgl実績削除 = New System.Windows.Forms.RadioButton()
        Me.tgl一括 = New System.Windows.Forms.RadioButton()
        Me.tglア = New System.Windows.Forms.RadioButton()
        Me.tglカ = New System.Windows.Forms.RadioButton()
        Me.tglサ = New System.Windows.Forms.RadioButton()
        Me.tglタ = New System.Windows.Forms.RadioButton()
        Me.tglナ = New System.Windows.Forms.RadioButton()
        Me.tglハ = New System.Windows.Forms.RadioButton()
        Me.tglマ = New System.Windows.Forms.RadioButton()
        Me.tglヤ = New System.Windows.Forms.RadioButton()
        Me.tglすべて = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown計画 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown実績 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown個別一括 = New System.Windows.Forms.NumericUpDown()
        Me.btn個別一括 = New System.Windows.Forms.Button()
        Me.btn郵便番号住所変換2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdサービス提供票 = New System.Windows.Forms.Button()
        Me.cmdcmd介護給付費請求書 = New System.Windows.Forms.Button()
        Me.cmd介護給付費明細書 = New System.Windows.Forms.Button()
        Me.cmdサービス提供証明書 = New System.Windows.Forms.Button()
        Me.cmdCSVファイル保存 = New System.Windows.Forms.Button()
        Me.cmdCSVファイル送信 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.共通項目BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.サービス提供事業者BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費単位数サービスコードBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.請求書BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第六BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第二BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第七BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第四BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第三BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第五BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第十BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第九BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第八BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護記録マスタBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護記録サブBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.サービス提供票BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.食事費用情報BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown個別一括, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown実績, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown計画, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel238.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnl地域密着型.SuspendLayout()
        Me.pnl介護予防.SuspendLayout()
        Me.pnl介護給付.SuspendLayout()
        Me.pnl日常生活支援総合事業.SuspendLayout()
        Me.pnl食事費用.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '共通項目BindingSource
        '
        Me.共通項目BindingSource.DataMember = "共通項目"
        Me.共通項目BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '共通項目TableAdapter
        '
        Me.共通項目TableAdapter.ClearBeforeFill = True
        '
        'サービス提供事業者BindingSource
        '
        Me.サービス提供事業者BindingSource.DataMember = "サービス提供事業者"
        Me.サービス提供事業者BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'サービス提供事業者TableAdapter
        '
        Me.サービス提供事業者TableAdapter.ClearBeforeFill = True
        '
        '介護給付費単位数サービスコードBindingSource
        '
        Me.介護給付費単位数サービスコードBindingSource.DataMember = "介護給付費単位数サービスコード"
        Me.介護給付費単位数サービスコードBindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費単位数サービスコードTableAdapter
        '
        Me.介護給付費単位数サービスコードTableAdapter.ClearBeforeFill = True
        '
        '請求書BindingSource
        '
        Me.請求書BindingSource.DataMember = "請求書"
        Me.請求書BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '請求書TableAdapter
        '
        Me.請求書TableAdapter.ClearBeforeFill = True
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
        '様式第二BindingSource
        '
        Me.様式第二BindingSource.DataMember = "様式第二"
        Me.様式第二BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第二TableAdapter
        '
        Me.様式第二TableAdapter.ClearBeforeFill = True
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
        '様式第三BindingSource
        '
        Me.様式第三BindingSource.DataMember = "様式第三"
        Me.様式第三BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第三TableAdapter
        '
        Me.様式第三TableAdapter.ClearBeforeFill = True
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
        '明細情報BindingSource
        '
        Me.明細情報BindingSource.DataMember = "明細情報"
        Me.明細情報BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '明細情報TableAdapter
        '
        Me.明細情報TableAdapter.ClearBeforeFill = True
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
        '様式第九BindingSource
        '
        Me.様式第九BindingSource.DataMember = "様式第九"
        Me.様式第九BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第九TableAdapter
        '
        Me.様式第九TableAdapter.ClearBeforeFill = True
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
        '介護記録マスタBindingSource
        '
        Me.介護記録マスタBindingSource.DataMember = "介護記録マスタ"
        Me.介護記録マスタBindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護記録マスタTableAdapter
        '
        Me.介護記録マスタTableAdapter.ClearBeforeFill = True
        '
        '介護記録サブBindingSource
        '
        Me.介護記録サブBindingSource.DataMember = "介護記録サブ"
        Me.介護記録サブBindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護記録サブTableAdapter
        '
        Me.介護記録サブTableAdapter.ClearBeforeFill = True
        '
        'サービス提供票BindingSource
        '
        Me.サービス提供票BindingSource.DataMember = "サービス提供票"
        Me.サービス提供票BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        'サービス提供票TableAdapter
        '
        Me.サービス提供票TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.共通項目TableAdapter = Me.共通項目TableAdapter
        Me.TableAdapterManager.UpdateOrder = VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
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
        Me.BindingNavigator1.Size = New System.Drawing.Size(1001, 25)
        Me.BindingNavigator1.TabIndex = 318
        Me.BindingNavigator1.Text = "BindingNavigator1"
        Me.BindingNavigator1.Visible = False
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "最初に移動"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "前に戻る"
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "次に移動"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "最後に移動"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新規追加"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "削除"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(38, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Purple
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.rdb日常生活支援総合事業)
        Me.Panel3.Controls.Add(Me.rdb地域密着型)
        Me.Panel3.Controls.Add(Me.rdb介護給付)
        Me.Panel3.Controls.Add(Me.rdb予防給付)
        Me.Panel3.Location = New System.Drawing.Point(200, 100)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(540, 28)
        Me.Panel3.TabIndex = 302
        Me.ToolTip1.SetToolTip(Me.Panel3, "初めに利用者のサービスの種類を選択してください。")
        '
        'rdb予防給付
        '
        Me.rdb予防給付.AutoSize = True
        Me.rdb予防給付.ForeColor = System.Drawing.Color.White
        Me.rdb予防給付.Location = New System.Drawing.Point(19, 5)
        Me.rdb予防給付.Name = "rdb予防給付"
        Me.rdb予防給付.Size = New System.Drawing.Size(71, 16)
        Me.rdb予防給付.TabIndex = 0
        Me.rdb予防給付.TabStop = True
        Me.rdb予防給付.Text = "介護予防"
        Me.rdb予防給付.UseVisualStyleBackColor = True
        '
        'rdb介護給付
        '
        Me.rdb介護給付.AutoSize = True
        Me.rdb介護給付.ForeColor = System.Drawing.Color.White
        Me.rdb介護給付.Location = New System.Drawing.Point(117, 5)
        Me.rdb介護給付.Name = "rdb介護給付"
        Me.rdb介護給付.Size = New System.Drawing.Size(55, 16)
        Me.rdb介護給付.TabIndex = 0
        Me.rdb介護給付.TabStop = True
        Me.rdb介護給付.Text = "介  護"
        Me.rdb介護給付.UseVisualStyleBackColor = True
        '
        'rdb地域密着型
        '
        Me.rdb地域密着型.AutoSize = True
        Me.rdb地域密着型.ForeColor = System.Drawing.Color.White
        Me.rdb地域密着型.Location = New System.Drawing.Point(189, 5)
        Me.rdb地域密着型.Name = "rdb地域密着型"
        Me.rdb地域密着型.Size = New System.Drawing.Size(83, 16)
        Me.rdb地域密着型.TabIndex = 0
        Me.rdb地域密着型.TabStop = True
        Me.rdb地域密着型.Text = "地域密着型"
        Me.rdb地域密着型.UseVisualStyleBackColor = True
        '
        'rdb日常生活支援総合事業
        '
        Me.rdb日常生活支援総合事業.AutoSize = True
        Me.rdb日常生活支援総合事業.ForeColor = System.Drawing.Color.White
        Me.rdb日常生活支援総合事業.Location = New System.Drawing.Point(288, 5)
        Me.rdb日常生活支援総合事業.Name = "rdb日常生活支援総合事業"
        Me.rdb日常生活支援総合事業.Size = New System.Drawing.Size(197, 16)
        Me.rdb日常生活支援総合事業.TabIndex = 0
        Me.rdb日常生活支援総合事業.TabStop = True
        Me.rdb日常生活支援総合事業.Text = "介護予防・日常生活支援総合事業"
        Me.rdb日常生活支援総合事業.UseVisualStyleBackColor = True
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label17)
        Me.Panel238.Location = New System.Drawing.Point(200, 24)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(475, 25)
        Me.Panel238.TabIndex = 239
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(8, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(456, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "記入要領、操作要領がわからないときは、「F1」キー又は「ヘルプ」ボタンを押して下さい。"
        '
        'Panel239
        '
        Me.Panel239.BackColor = System.Drawing.Color.Black
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Location = New System.Drawing.Point(204, 28)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(475, 25)
        Me.Panel239.TabIndex = 238
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.btn閉じる)
        Me.Panel9.Controls.Add(Me.cmdHelp)
        Me.Panel9.Controls.Add(Me.cmdAddNew)
        Me.Panel9.Controls.Add(Me.cmdLast)
        Me.Panel9.Controls.Add(Me.cmdNext)
        Me.Panel9.Controls.Add(Me.cmdPrevious)
        Me.Panel9.Controls.Add(Me.cmdFirst)
        Me.Panel9.Location = New System.Drawing.Point(780, 26)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(200, 72)
        Me.Panel9.TabIndex = 315
        '
        'cmdFirst
        '
        Me.cmdFirst.Location = New System.Drawing.Point(13, 4)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(30, 30)
        Me.cmdFirst.TabIndex = 0
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = True
        '
        'cmdPrevious
        '
        Me.cmdPrevious.Location = New System.Drawing.Point(42, 4)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.Size = New System.Drawing.Size(30, 30)
        Me.cmdPrevious.TabIndex = 1
        Me.cmdPrevious.Text = "<"
        Me.cmdPrevious.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(71, 4)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(30, 30)
        Me.cmdNext.TabIndex = 2
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdLast
        '
        Me.cmdLast.Location = New System.Drawing.Point(100, 4)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(30, 30)
        Me.cmdLast.TabIndex = 3
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'cmdAddNew
        '
        Me.cmdAddNew.Location = New System.Drawing.Point(151, 4)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(30, 30)
        Me.cmdAddNew.TabIndex = 4
        Me.cmdAddNew.Text = ">*"
        Me.cmdAddNew.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(83, 36)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(50, 30)
        Me.cmdHelp.TabIndex = 5
        Me.cmdHelp.Text = "ヘルプ"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'btn閉じる
        '
        Me.btn閉じる.Location = New System.Drawing.Point(133, 36)
        Me.btn閉じる.Name = "btn閉じる"
        Me.btn閉じる.Size = New System.Drawing.Size(50, 30)
        Me.btn閉じる.TabIndex = 6
        Me.btn閉じる.Text = "閉じる"
        Me.btn閉じる.UseVisualStyleBackColor = True
        '
        'btn郵便番号住所変換2
        '
        Me.btn郵便番号住所変換2.BackColor = System.Drawing.Color.Green
        Me.btn郵便番号住所変換2.ForeColor = System.Drawing.Color.White
        Me.btn郵便番号住所変換2.Location = New System.Drawing.Point(780, 102)
        Me.btn郵便番号住所変換2.Name = "btn郵便番号住所変換2"
        Me.btn郵便番号住所変換2.Size = New System.Drawing.Size(103, 24)
        Me.btn郵便番号住所変換2.TabIndex = 316
        Me.btn郵便番号住所変換2.Text = "〒 ⇒ 住所変換"
        Me.btn郵便番号住所変換2.UseVisualStyleBackColor = False
        Me.Controls.Add(Me.btn郵便番号住所変換2)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(15, 130)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(971, 656)
        Me.TabControl1.TabIndex = 0
        ' Part2 adds Panel2 and Panel4 to TabPage1; the service panels, the meal-cost panel and their
        ' captions are added here.
        Me.TabPage1.Controls.Add(Me.TextBox11)
        Me.TabPage1.Controls.Add(Me.pnl介護給付)
        Me.TabPage1.Controls.Add(Me.pnl介護予防)
        Me.TabPage1.Controls.Add(Me.pnl地域密着型)
        Me.TabPage1.Controls.Add(Me.pnl日常生活支援総合事業)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.txt食事費用)
        Me.TabPage1.Controls.Add(Me.pnl食事費用)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        ' TabPage3 to TabPage7 are the pages cmd入力 and the 紙芝居 timers step through (SelectedIndex 2 to 6).
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(963, 630)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(963, 630)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(963, 630)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(963, 630)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(963, 630)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.lbl20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl20.Location = New System.Drawing.Point(497, 10)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(23, 15)
        Me.lbl20.TabIndex = 1
        Me.lbl20.Text = "20"
        '
        'lbl29
        '
        Me.lbl29.AutoSize = True
        Me.lbl29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl29.Location = New System.Drawing.Point(731, 10)
        Me.lbl29.Name = "lbl29"
        Me.lbl29.Size = New System.Drawing.Size(23, 15)
        Me.lbl29.TabIndex = 1
        Me.lbl29.Text = "29"
        '
        'lbl19
        '
        Me.lbl19.AutoSize = True
        Me.lbl19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl19.Location = New System.Drawing.Point(471, 10)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(23, 15)
        Me.lbl19.TabIndex = 1
        Me.lbl19.Text = "19"
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl12.Location = New System.Drawing.Point(290, 10)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(23, 15)
        Me.lbl12.TabIndex = 1
        Me.lbl12.Text = "12"
        '
        'lbl18
        '
        Me.lbl18.AutoSize = True
        Me.lbl18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl18.Location = New System.Drawing.Point(445, 10)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(23, 15)
        Me.lbl18.TabIndex = 1
        Me.lbl18.Text = "18"
        '
        'lbl28
        '
        Me.lbl28.AutoSize = True
        Me.lbl28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl28.Location = New System.Drawing.Point(705, 10)
        Me.lbl28.Name = "lbl28"
        Me.lbl28.Size = New System.Drawing.Size(23, 15)
        Me.lbl28.TabIndex = 1
        Me.lbl28.Text = "28"
        '
        'lbl17
        '
        Me.lbl17.AutoSize = True
        Me.lbl17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl17.Location = New System.Drawing.Point(419, 10)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(23, 15)
        Me.lbl17.TabIndex = 1
        Me.lbl17.Text = "17"
        '
        'lbl11
        '
        Me.lbl11.AutoSize = True
        Me.lbl11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11.Location = New System.Drawing.Point(263, 10)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(23, 15)
        Me.lbl11.TabIndex = 1
        Me.lbl11.Text = "11"
        '
        'lbl16
        '
        Me.lbl16.AutoSize = True
        Me.lbl16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl16.Location = New System.Drawing.Point(393, 10)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(23, 15)
        Me.lbl16.TabIndex = 1
        Me.lbl16.Text = "16"
        '
        'lbl27
        '
        Me.lbl27.AutoSize = True
        Me.lbl27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl27.Location = New System.Drawing.Point(679, 10)
        Me.lbl27.Name = "lbl27"
        Me.lbl27.Size = New System.Drawing.Size(23, 15)
        Me.lbl27.TabIndex = 1
        Me.lbl27.Text = "27"
        '
        'lbl24
        '
        Me.lbl24.AutoSize = True
        Me.lbl24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl24.Location = New System.Drawing.Point(601, 10)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.Size = New System.Drawing.Size(23, 15)
        Me.lbl24.TabIndex = 1
        Me.lbl24.Text = "24"
        '
        'lbl10
        '
        Me.lbl10.AutoSize = True
        Me.lbl10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl10.Location = New System.Drawing.Point(237, 10)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(23, 15)
        Me.lbl10.TabIndex = 1
        Me.lbl10.Text = "10"
        '
        'lbl25
        '
        Me.lbl25.AutoSize = True
        Me.lbl25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl25.Location = New System.Drawing.Point(627, 10)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.Size = New System.Drawing.Size(23, 15)
        Me.lbl25.TabIndex = 1
        Me.lbl25.Text = "25"
        '
        'lbl26
        '
        Me.lbl26.AutoSize = True
        Me.lbl26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl26.Location = New System.Drawing.Point(653, 10)
        Me.lbl26.Name = "lbl26"
        Me.lbl26.Size = New System.Drawing.Size(23, 15)
        Me.lbl26.TabIndex = 1
        Me.lbl26.Text = "26"
        '
        'lbl9
        '
        Me.lbl9.AutoSize = True
        Me.lbl9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl9.Location = New System.Drawing.Point(215, 10)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(15, 15)
        Me.lbl9.TabIndex = 1
        Me.lbl9.Text = "9"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl5.Location = New System.Drawing.Point(111, 10)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(15, 15)
        Me.lbl5.TabIndex = 1
        Me.lbl5.Text = "5"
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl6.Location = New System.Drawing.Point(137, 10)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(15, 15)
        Me.lbl6.TabIndex = 1
        Me.lbl6.Text = "6"
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl8.Location = New System.Drawing.Point(189, 10)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(15, 15)
        Me.lbl8.TabIndex = 1
        Me.lbl8.Text = "8"
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl7.Location = New System.Drawing.Point(163, 10)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(15, 15)
        Me.lbl7.TabIndex = 1
        Me.lbl7.Text = "7"
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl3.Location = New System.Drawing.Point(59, 10)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(15, 15)
        Me.lbl3.TabIndex = 1
        Me.lbl3.Text = "3"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl2.Location = New System.Drawing.Point(33, 10)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(15, 15)
        Me.lbl2.TabIndex = 1
        Me.lbl2.Text = "2"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl1.Location = New System.Drawing.Point(7, 10)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(15, 15)
        Me.lbl1.TabIndex = 1
        Me.lbl1.Text = "1"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(806, 132)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 0
        Me.LineShape1.X2 = 805
        Me.LineShape1.Y1 = 35
        Me.LineShape1.Y2 = 35
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 0
        Me.LineShape2.X2 = 805
        Me.LineShape2.Y1 = 70
        Me.LineShape2.Y2 = 70
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 0
        Me.LineShape3.X2 = 805
        Me.LineShape3.Y1 = 106
        Me.LineShape3.Y2 = 106
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label27)
        Me.Panel13.Controls.Add(Me.Label26)
        Me.Panel13.Controls.Add(Me.Label22)
        Me.Panel13.Controls.Add(Me.Label21)
        Me.Panel13.Location = New System.Drawing.Point(4, 153)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(74, 132)
        Me.Panel13.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(20, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 15)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "日付"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(20, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 15)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "曜日"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(20, 75)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 15)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "計画"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(20, 108)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 15)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "実績"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel8.Controls.Add(Me.cmdCSVファイル送信)
        Me.Panel8.Controls.Add(Me.cmdCSVファイル保存)
        Me.Panel8.Controls.Add(Me.cmdサービス提供証明書)
        Me.Panel8.Controls.Add(Me.cmd介護給付費明細書)
        Me.Panel8.Controls.Add(Me.cmdcmd介護給付費請求書)
        Me.Panel8.Controls.Add(Me.cmdサービス提供票)
        Me.Panel8.Location = New System.Drawing.Point(10, 533)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(901, 60)
        Me.Panel8.TabIndex = 3
        '
        'cmdサービス提供票
        '
        Me.cmdサービス提供票.Location = New System.Drawing.Point(15, 12)
        Me.cmdサービス提供票.Name = "cmdサービス提供票"
        Me.cmdサービス提供票.Size = New System.Drawing.Size(140, 35)
        Me.cmdサービス提供票.TabIndex = 0
        Me.cmdサービス提供票.Text = "サービス提供票"
        Me.cmdサービス提供票.UseVisualStyleBackColor = True
        '
        'cmdcmd介護給付費請求書
        '
        Me.cmdcmd介護給付費請求書.Location = New System.Drawing.Point(160, 12)
        Me.cmdcmd介護給付費請求書.Name = "cmdcmd介護給付費請求書"
        Me.cmdcmd介護給付費請求書.Size = New System.Drawing.Size(140, 35)
        Me.cmdcmd介護給付費請求書.TabIndex = 1
        Me.cmdcmd介護給付費請求書.Text = "介護給付費請求書"
        Me.cmdcmd介護給付費請求書.UseVisualStyleBackColor = True
        '
        'cmd介護給付費明細書
        '
        Me.cmd介護給付費明細書.Location = New System.Drawing.Point(305, 12)
        Me.cmd介護給付費明細書.Name = "cmd介護給付費明細書"
        Me.cmd介護給付費明細書.Size = New System.Drawing.Size(140, 35)
        Me.cmd介護給付費明細書.TabIndex = 2
        Me.cmd介護給付費明細書.Text = "介護給付費明細書"
        Me.cmd介護給付費明細書.UseVisualStyleBackColor = True
        '
        'cmdサービス提供証明書
        '
        Me.cmdサービス提供証明書.Location = New System.Drawing.Point(450, 12)
        Me.cmdサービス提供証明書.Name = "cmdサービス提供証明書"
        Me.cmdサービス提供証明書.Size = New System.Drawing.Size(140, 35)
        Me.cmdサービス提供証明書.TabIndex = 3
        Me.cmdサービス提供証明書.Text = "サービス提供証明書"
        Me.cmdサービス提供証明書.UseVisualStyleBackColor = True
        '
        'cmdCSVファイル保存
        '
        Me.cmdCSVファイル保存.Location = New System.Drawing.Point(595, 12)
        Me.cmdCSVファイル保存.Name = "cmdCSVファイル保存"
        Me.cmdCSVファイル保存.Size = New System.Drawing.Size(140, 35)
        Me.cmdCSVファイル保存.TabIndex = 4
        Me.cmdCSVファイル保存.Text = "CSVファイル保存"
        Me.cmdCSVファイル保存.UseVisualStyleBackColor = True
        '
        'cmdCSVファイル送信
        '
        Me.cmdCSVファイル送信.Location = New System.Drawing.Point(740, 12)
        Me.cmdCSVファイル送信.Name = "cmdCSVファイル送信"
        Me.cmdCSVファイル送信.Size = New System.Drawing.Size(140, 35)
        Me.cmdCSVファイル送信.TabIndex = 5
        Me.cmdCSVファイル送信.Text = "CSVファイル送信"
        Me.cmdCSVファイル送信.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 793)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1001, 22)
        Me.StatusStrip1.TabIndex = 314
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(600, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "ステータス："
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(136, 17)
        Me.ToolStripStatusLabel2.Text = ""
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(80, 17)
        Me.ToolStripStatusLabel3.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(890, 102)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 24)
        Me.Button1.TabIndex = 317
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(458, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 1)
        Me.Label5.TabIndex = 312
        '
        'tglア
        '
        Me.tglア.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglア.BackColor = System.Drawing.SystemColors.Control
        Me.tglア.Location = New System.Drawing.Point(457, 58)
        Me.tglア.Name = "tglア"
        Me.tglア.Size = New System.Drawing.Size(24, 22)
        Me.tglア.TabIndex = 303
        Me.tglア.TabStop = True
        Me.tglア.Text = "ア"
        Me.tglア.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglア.UseVisualStyleBackColor = False
        '
        'tglカ
        '
        Me.tglカ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglカ.BackColor = System.Drawing.SystemColors.Control
        Me.tglカ.Location = New System.Drawing.Point(481, 58)
        Me.tglカ.Name = "tglカ"
        Me.tglカ.Size = New System.Drawing.Size(24, 22)
        Me.tglカ.TabIndex = 304
        Me.tglカ.TabStop = True
        Me.tglカ.Text = "カ"
        Me.tglカ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglカ.UseVisualStyleBackColor = False
        '
        'tglサ
        '
        Me.tglサ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglサ.BackColor = System.Drawing.SystemColors.Control
        Me.tglサ.Location = New System.Drawing.Point(505, 58)
        Me.tglサ.Name = "tglサ"
        Me.tglサ.Size = New System.Drawing.Size(25, 22)
        Me.tglサ.TabIndex = 305
        Me.tglサ.TabStop = True
        Me.tglサ.Text = "サ"
        Me.tglサ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglサ.UseVisualStyleBackColor = False
        '
        'tglタ
        '
        Me.tglタ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglタ.BackColor = System.Drawing.SystemColors.Control
        Me.tglタ.Location = New System.Drawing.Point(528, 58)
        Me.tglタ.Name = "tglタ"
        Me.tglタ.Size = New System.Drawing.Size(23, 22)
        Me.tglタ.TabIndex = 306
        Me.tglタ.TabStop = True
        Me.tglタ.Text = "タ"
        Me.tglタ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglタ.UseVisualStyleBackColor = False
        '
        'tglナ
        '
        Me.tglナ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglナ.BackColor = System.Drawing.SystemColors.Control
        Me.tglナ.Location = New System.Drawing.Point(551, 58)
        Me.tglナ.Name = "tglナ"
        Me.tglナ.Size = New System.Drawing.Size(25, 22)
        Me.tglナ.TabIndex = 307
        Me.tglナ.TabStop = True
        Me.tglナ.Text = "ナ"
        Me.tglナ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglナ.UseVisualStyleBackColor = False
        '
        'tglハ
        '
        Me.tglハ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglハ.BackColor = System.Drawing.SystemColors.Control
        Me.tglハ.Location = New System.Drawing.Point(574, 58)
        Me.tglハ.Name = "tglハ"
        Me.tglハ.Size = New System.Drawing.Size(25, 22)
        Me.tglハ.TabIndex = 308
        Me.tglハ.TabStop = True
        Me.tglハ.Text = "ハ"
        Me.tglハ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglハ.UseVisualStyleBackColor = False
        '
        'tglマ
        '
        Me.tglマ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglマ.BackColor = System.Drawing.SystemColors.Control
        Me.tglマ.Location = New System.Drawing.Point(598, 58)
        Me.tglマ.Name = "tglマ"
        Me.tglマ.Size = New System.Drawing.Size(24, 22)
        Me.tglマ.TabIndex = 309
        Me.tglマ.TabStop = True
        Me.tglマ.Text = "マ"
        Me.tglマ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglマ.UseVisualStyleBackColor = False
        '
        'tglヤ
        '
        Me.tglヤ.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglヤ.BackColor = System.Drawing.SystemColors.Control
        Me.tglヤ.Location = New System.Drawing.Point(621, 58)
        Me.tglヤ.Name = "tglヤ"
        Me.tglヤ.Size = New System.Drawing.Size(25, 22)
        Me.tglヤ.TabIndex = 310
        Me.tglヤ.TabStop = True
        Me.tglヤ.Text = "ヤ"
        Me.tglヤ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglヤ.UseVisualStyleBackColor = False
        '
        'tglすべて
        '
        Me.tglすべて.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglすべて.BackColor = System.Drawing.SystemColors.Control
        Me.tglすべて.Location = New System.Drawing.Point(646, 58)
        Me.tglすべて.Name = "tglすべて"
        Me.tglすべて.Size = New System.Drawing.Size(44, 22)
        Me.tglすべて.TabIndex = 311
        Me.tglすべて.TabStop = True
        Me.tglすべて.Text = "すべて"
        Me.tglすべて.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglすべて.UseVisualStyleBackColor = False
        '
        'cbo実施年月
        '
        Me.cbo実施年月.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo実施年月.FormattingEnabled = True
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents lbl22 As System.Windows.Forms.Label
    Friend WithEvents lbl23 As System.Windows.Forms.Label
    Friend WithEvents lbl24 As System.Windows.Forms.Label
    Friend WithEvents lbl25 As System.Windows.Forms.Label
    Friend WithEvents lbl26 As System.Windows.Forms.Label
    Friend WithEvents lbl27 As System.Windows.Forms.Label
    Friend WithEvents lbl28 As System.Windows.Forms.Label
    Friend WithEvents lbl29 As System.Windows.Forms.Label
    Friend WithEvents lbl30 As System.Windows.Forms.Label
    Friend WithEvents lbl31 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek1 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek2 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek3 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek4 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek5 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek6 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek7 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek8 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek9 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek10 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek11 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek12 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek13 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek14 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek15 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek16 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek17 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek18 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek19 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek20 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek21 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek22 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek23 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek24 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek25 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek26 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek27 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek28 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek29 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek30 As System.Windows.Forms.Label
    Friend WithEvents DayofWeek31 As System.Windows.Forms.Label
    Friend WithEvents lbl計1 As System.Windows.Forms.Label
    Friend WithEvents lbl計2 As System.Windows.Forms.Label
    Friend WithEvents lbl計3 As System.Windows.Forms.Label
    Friend WithEvents lbl計4 As System.Windows.Forms.Label
    Friend WithEvents lbl計5 As System.Windows.Forms.Label
    Friend WithEvents lbl計6 As System.Windows.Forms.Label
    Friend WithEvents lbl計7 As System.Windows.Forms.Label
    Friend WithEvents lbl計8 As System.Windows.Forms.Label
    Friend WithEvents lbl計9 As System.Windows.Forms.Label
    Friend WithEvents lbl計10 As System.Windows.Forms.Label
    Friend WithEvents lbl計11 As System.Windows.Forms.Label
    Friend WithEvents lbl計12 As System.Windows.Forms.Label
    Friend WithEvents lbl計13 As System.Windows.Forms.Label
    Friend WithEvents lbl計14 As System.Windows.Forms.Label
    Friend WithEvents lbl計15 As System.Windows.Forms.Label
    Friend WithEvents lbl計16 As System.Windows.Forms.Label
    Friend WithEvents lbl計17 As System.Windows.Forms.Label
    Friend WithEvents lbl計18 As System.Windows.Forms.Label
    Friend WithEvents lbl計19 As System.Windows.Forms.Label
    Friend WithEvents lbl計20 As System.Windows.Forms.Label
    Friend WithEvents lbl計21 As System.Windows.Forms.Label
    Friend WithEvents lbl計22 As System.Windows.Forms.Label
    Friend WithEvents lbl計23 As System.Windows.Forms.Label
    Friend WithEvents lbl計24 As System.Windows.Forms.Label
    Friend WithEvents lbl計25 As System.Windows.Forms.Label
    Friend WithEvents lbl計26 As System.Windows.Forms.Label
    Friend WithEvents lbl計27 As System.Windows.Forms.Label
    Friend WithEvents lbl計28 As System.Windows.Forms.Label
    Friend WithEvents lbl計29 As System.Windows.Forms.Label
    Friend WithEvents lbl計30 As System.Windows.Forms.Label
    Friend WithEvents lbl計31 As System.Windows.Forms.Label
    Friend WithEvents lbl実1 As System.Windows.Forms.Label
    Friend WithEvents lbl実2 As System.Windows.Forms.Label
    Friend WithEvents lbl実3 As System.Windows.Forms.Label
    Friend WithEvents lbl実4 As System.Windows.Forms.Label
    Friend WithEvents lbl実5 As System.Windows.Forms.Label
    Friend WithEvents lbl実6 As System.Windows.Forms.Label
    Friend WithEvents lbl実7 As System.Windows.Forms.Label
    Friend WithEvents lbl実8 As System.Windows.Forms.Label
    Friend WithEvents lbl実9 As System.Windows.Forms.Label
    Friend WithEvents lbl実10 As System.Windows.Forms.Label
    Friend WithEvents lbl実11 As System.Windows.Forms.Label
    Friend WithEvents lbl実12 As System.Windows.Forms.Label
    Friend WithEvents lbl実13 As System.Windows.Forms.Label
    Friend WithEvents lbl実14 As System.Windows.Forms.Label
    Friend WithEvents lbl実15 As System.Windows.Forms.Label
    Friend WithEvents lbl実16 As System.Windows.Forms.Label
    Friend WithEvents lbl実17 As System.Windows.Forms.Label
    Friend WithEvents lbl実18 As System.Windows.Forms.Label
    Friend WithEvents lbl実19 As System.Windows.Forms.Label
    Friend WithEvents lbl実20 As System.Windows.Forms.Label
    Friend WithEvents lbl実21 As System.Windows.Forms.Label
    Friend WithEvents lbl実22 As System.Windows.Forms.Label
    Friend WithEvents lbl実23 As System.Windows.Forms.Label
    Friend WithEvents lbl実24 As System.Windows.Forms.Label
    Friend WithEvents lbl実25 As System.Windows.Forms.Label
    Friend WithEvents lbl実26 As System.Windows.Forms.Label
    Friend WithEvents lbl実27 As System.Windows.Forms.Label
    Friend WithEvents lbl実28 As System.Windows.Forms.Label
    Friend WithEvents lbl実29 As System.Windows.Forms.Label
    Friend WithEvents lbl実30 As System.Windows.Forms.Label
    Friend WithEvents lbl実31 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents txt一括日数 As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents tgl計画 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl計画削除 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl実績 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl実績削除 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl一括 As System.Windows.Forms.RadioButton
    Friend WithEvents tglア As System.Windows.Forms.RadioButton
    Friend WithEvents tglカ As System.Windows.Forms.RadioButton
    Friend WithEvents tglサ As System.Windows.Forms.RadioButton
    Friend WithEvents tglタ As System.Windows.Forms.RadioButton
    Friend WithEvents tglナ As System.Windows.Forms.RadioButton
    Friend WithEvents tglハ As System.Windows.Forms.RadioButton
    Friend WithEvents tglマ As System.Windows.Forms.RadioButton
    Friend WithEvents tglヤ As System.Windows.Forms.RadioButton
    Friend WithEvents tglすべて As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown計画 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown実績 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown個別一括 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn個別一括 As System.Windows.Forms.Button
    Friend WithEvents btn郵便番号住所変換2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdサービス提供票 As System.Windows.Forms.Button
    Friend WithEvents cmdcmd介護給付費請求書 As System.Windows.Forms.Button
    Friend WithEvents cmd介護給付費明細書 As System.Windows.Forms.Button
    Friend WithEvents cmdサービス提供証明書 As System.Windows.Forms.Button
    Friend WithEvents cmdCSVファイル保存 As System.Windows.Forms.Button
    Friend WithEvents cmdCSVファイル送信 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
End Class
