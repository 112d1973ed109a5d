' Designer part of F_事業者登録 (provider registration): its controls, laid out plainly on ten pages that
' follow TabControl1_SelectedIndexChanged1 (page 1 services, pages 2-7 each service's options, page 8
' 介護支援事業者). Each option group sits in its own panel, named as the page handler enables it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_事業者登録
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.事業者登録BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.事業者登録TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.事業者登録TableAdapter()
        Me.介護支援事業者BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護支援事業者TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護支援事業者TableAdapter()
        Me.級地区分1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.級地区分1TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.級地区分1TableAdapter()
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(True)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl事業所番号 = New System.Windows.Forms.Label()
        Me.txt事業所番号 = New System.Windows.Forms.TextBox()
        Me.lbl事業所名 = New System.Windows.Forms.Label()
        Me.txt事業所名 = New System.Windows.Forms.TextBox()
        Me.lbl事業所郵便番号 = New System.Windows.Forms.Label()
        Me.事業所郵便番号 = New System.Windows.Forms.MaskedTextBox()
        Me.btn事業所住所変換 = New System.Windows.Forms.Button()
        Me.lbl所在地 = New System.Windows.Forms.Label()
        Me.txt所在地 = New System.Windows.Forms.TextBox()
        Me.lbl連絡先 = New System.Windows.Forms.Label()
        Me.txt連絡先 = New System.Windows.Forms.MaskedTextBox()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.MaskedTextBox()
        Me.lblサービス識別 = New System.Windows.Forms.Label()
        Me.cboサービス識別 = New System.Windows.Forms.ComboBox()
        Me.lbl級地区分 = New System.Windows.Forms.Label()
        Me.cbo級地区分 = New System.Windows.Forms.ComboBox()
        Me.lbl級地区分1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.級地区分DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.居宅療養管理指導単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.福祉用具貸与単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.居宅介護支援単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.訪問看護単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.訪問リハビリ単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.通所介護単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.通所リハビリ単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.短期入所生活介護単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.短期入所療養単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.介護福祉施設単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.介護保険施設単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.介護療養施設単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.訪問介護単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.訪問入浴介護単価DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chk11 = New System.Windows.Forms.CheckBox()
        Me.chk12 = New System.Windows.Forms.CheckBox()
        Me.chk13 = New System.Windows.Forms.CheckBox()
        Me.chk14 = New System.Windows.Forms.CheckBox()
        Me.chk15 = New System.Windows.Forms.CheckBox()
        Me.chk16 = New System.Windows.Forms.CheckBox()
        Me.chk17 = New System.Windows.Forms.CheckBox()
        Me.chk21 = New System.Windows.Forms.CheckBox()
        Me.chk22 = New System.Windows.Forms.CheckBox()
        Me.chk23 = New System.Windows.Forms.CheckBox()
        Me.chk24 = New System.Windows.Forms.CheckBox()
        Me.chk25 = New System.Windows.Forms.CheckBox()
        Me.chk26 = New System.Windows.Forms.CheckBox()
        Me.chk31 = New System.Windows.Forms.CheckBox()
        Me.chk32 = New System.Windows.Forms.CheckBox()
        Me.chk33 = New System.Windows.Forms.CheckBox()
        Me.chk34 = New System.Windows.Forms.CheckBox()
        Me.chk35 = New System.Windows.Forms.CheckBox()
        Me.chk36 = New System.Windows.Forms.CheckBox()
        Me.chk37 = New System.Windows.Forms.CheckBox()
        Me.chk38 = New System.Windows.Forms.CheckBox()
        Me.chk39 = New System.Windows.Forms.CheckBox()
        Me.chk41 = New System.Windows.Forms.CheckBox()
        Me.chk42 = New System.Windows.Forms.CheckBox()
        Me.chk43 = New System.Windows.Forms.CheckBox()
        Me.chk44 = New System.Windows.Forms.CheckBox()
        Me.chk45 = New System.Windows.Forms.CheckBox()
        Me.chk46 = New System.Windows.Forms.CheckBox()
        Me.chk51 = New System.Windows.Forms.CheckBox()
        Me.chk52 = New System.Windows.Forms.CheckBox()
        Me.chk53 = New System.Windows.Forms.CheckBox()
        Me.chk54 = New System.Windows.Forms.CheckBox()
        Me.chk59 = New System.Windows.Forms.CheckBox()
        Me.chk61 = New System.Windows.Forms.CheckBox()
        Me.chk62 = New System.Windows.Forms.CheckBox()
        Me.chk63 = New System.Windows.Forms.CheckBox()
        Me.chk64 = New System.Windows.Forms.CheckBox()
        Me.chk65 = New System.Windows.Forms.CheckBox()
        Me.chk66 = New System.Windows.Forms.CheckBox()
        Me.chk67 = New System.Windows.Forms.CheckBox()
        Me.chk71 = New System.Windows.Forms.CheckBox()
        Me.chk72 = New System.Windows.Forms.CheckBox()
        Me.chk73 = New System.Windows.Forms.CheckBox()
        Me.chk74 = New System.Windows.Forms.CheckBox()
        Me.chk75 = New System.Windows.Forms.CheckBox()
        Me.chk81 = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.lbl訪問介護施設等の区分 = New System.Windows.Forms.Label()
        Me.opt訪問介護施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt訪問介護施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt訪問介護施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.lbl訪問介護特別地域加算 = New System.Windows.Forms.Label()
        Me.opt訪問介護特別地域加算無 = New System.Windows.Forms.RadioButton()
        Me.opt訪問介護特別地域加算有 = New System.Windows.Forms.RadioButton()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.lbl訪問入浴介護特別地域加算 = New System.Windows.Forms.Label()
        Me.opt訪問入浴介護特別地域加算無 = New System.Windows.Forms.RadioButton()
        Me.opt訪問入浴介護特別地域加算有 = New System.Windows.Forms.RadioButton()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.lbl訪問看護施設等の区分 = New System.Windows.Forms.Label()
        Me.opt訪問看護施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt訪問看護施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lbl訪問看護特別地域加算 = New System.Windows.Forms.Label()
        Me.opt訪問看護特別地域加算無 = New System.Windows.Forms.RadioButton()
        Me.opt訪問看護特別地域加算有 = New System.Windows.Forms.RadioButton()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.lbl訪問看護緊急時訪問看護加算 = New System.Windows.Forms.Label()
        Me.opt訪問看護緊急時訪問看護加算無 = New System.Windows.Forms.RadioButton()
        Me.opt訪問看護緊急時訪問看護加算有 = New System.Windows.Forms.RadioButton()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.lbl訪問看護特別管理体制 = New System.Windows.Forms.Label()
        Me.opt訪問看護特別管理加算対応不可 = New System.Windows.Forms.RadioButton()
        Me.opt訪問看護特別管理加算対応可 = New System.Windows.Forms.RadioButton()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.lbl訪問リハ施設等の区分 = New System.Windows.Forms.Label()
        Me.opt訪問リハ施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt訪問リハ施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.lbl通所介護施設等の区分 = New System.Windows.Forms.Label()
        Me.opt通所介護施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護施設等の区分5 = New System.Windows.Forms.RadioButton()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.lbl通所介護機能訓練指導体制 = New System.Windows.Forms.Label()
        Me.opt通所介護機能訓練指導体制無 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護機能訓練指導体制有 = New System.Windows.Forms.RadioButton()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.lbl通所介護食事提供体制 = New System.Windows.Forms.Label()
        Me.opt通所介護食事提供体制無 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護食事提供体制有 = New System.Windows.Forms.RadioButton()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.lbl通所介護入浴介助体制 = New System.Windows.Forms.Label()
        Me.opt通所介護入浴介助体制無 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護入浴介助体制有 = New System.Windows.Forms.RadioButton()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.lbl通所介護特別入浴介助体制 = New System.Windows.Forms.Label()
        Me.opt通所介護特別入浴介助体制無 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護特別入浴介助体制有 = New System.Windows.Forms.RadioButton()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.lbl通所介護送迎体制 = New System.Windows.Forms.Label()
        Me.opt通所介護送迎体制対応不可 = New System.Windows.Forms.RadioButton()
        Me.opt通所介護送迎体制対応可 = New System.Windows.Forms.RadioButton()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.lbl通所リハ施設等の区分 = New System.Windows.Forms.Label()
        Me.opt通所リハ施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt通所リハ施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt通所リハ施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.lbl通所リハ食事提供体制 = New System.Windows.Forms.Label()
        Me.opt通所リハ食事提供体制無 = New System.Windows.Forms.RadioButton()
        Me.opt通所リハ食事提供体制有 = New System.Windows.Forms.RadioButton()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.lbl通所リハ入浴介助体制 = New System.Windows.Forms.Label()
        Me.opt通所リハ入浴介助体制無 = New System.Windows.Forms.RadioButton()
        Me.opt通所リハ入浴介助体制有 = New System.Windows.Forms.RadioButton()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.lbl通所リハ特別入浴介助体制 = New System.Windows.Forms.Label()
        Me.opt通所リハ特別入浴介助体制無 = New System.Windows.Forms.RadioButton()
        Me.opt通所リハ特別入浴介助体制有 = New System.Windows.Forms.RadioButton()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.lbl通所リハ送迎体制 = New System.Windows.Forms.Label()
        Me.opt通所リハ送迎体制対応不可 = New System.Windows.Forms.RadioButton()
        Me.opt通所リハ送迎体制対応可 = New System.Windows.Forms.RadioButton()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.lbl福祉用具貸与特別地域加算 = New System.Windows.Forms.Label()
        Me.opt福祉用具貸与特別地域加算無 = New System.Windows.Forms.RadioButton()
        Me.opt福祉用具貸与特別地域加算有 = New System.Windows.Forms.RadioButton()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.lbl短期入所生活介護施設等の区分 = New System.Windows.Forms.Label()
        Me.opt短期入所生活介護施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所生活介護施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所生活介護施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所生活介護施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.lbl短期入所生活介護人員配置区分 = New System.Windows.Forms.Label()
        Me.opt短期入所生活介護人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所生活介護人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所生活介護人員配置区分3 = New System.Windows.Forms.RadioButton()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.lbl短期入所生活介護機能訓練指導体制 = New System.Windows.Forms.Label()
        Me.opt短期入所生活機能訓練指導体制1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所生活機能訓練指導体制2 = New System.Windows.Forms.RadioButton()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.lbl短期入所生活介護夜間勤務条件基準 = New System.Windows.Forms.Label()
        Me.opt短期入所生活夜間勤務条件基準1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所生活夜間勤務条件基準2 = New System.Windows.Forms.RadioButton()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.lbl短期入所生活介護送迎体制 = New System.Windows.Forms.Label()
        Me.opt短期入所生活介護送迎体制対応不可 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所生活介護送迎体制対応可 = New System.Windows.Forms.RadioButton()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護老健施設等の区分 = New System.Windows.Forms.Label()
        Me.opt短期入所療養老健施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健施設等の区分5 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健施設等の区分6 = New System.Windows.Forms.RadioButton()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護老健人員配置区分 = New System.Windows.Forms.Label()
        Me.opt短期入所療養老健人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護老健リハビリ加算状況体制 = New System.Windows.Forms.Label()
        Me.opt短期入所療養老健リハビリ体制1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健リハビリ体制2 = New System.Windows.Forms.RadioButton()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護老健痴呆専門棟 = New System.Windows.Forms.Label()
        Me.opt短期入所療養老健認知症専門棟無 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健認知症専門棟有 = New System.Windows.Forms.RadioButton()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護老健送迎体制 = New System.Windows.Forms.Label()
        Me.opt短期入所療養老健送迎体制不可 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養老健送迎体制可 = New System.Windows.Forms.RadioButton()
        Me.Panel300 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護診療所等施設等の区分 = New System.Windows.Forms.Label()
        Me.opt短期入所療養病院施設等区分1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養病院施設等区分2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養病院施設等区分3 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養病院施設等区分4 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養病院施設等区分5 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養病院施設等区分6 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所療養病院施設等区分7 = New System.Windows.Forms.RadioButton()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護病院療養型人員配置区分 = New System.Windows.Forms.Label()
        Me.opt短期入所病院病院療養型人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型人員配置区分3 = New System.Windows.Forms.RadioButton()
        Me.Panel111 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護病院療養型療養環境基準 = New System.Windows.Forms.Label()
        Me.opt短期入所病院病院療養型療養環境基準1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型療養環境基準2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型療養環境基準3 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型療養環境基準4 = New System.Windows.Forms.RadioButton()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護病院療養型医師の配置基準 = New System.Windows.Forms.Label()
        Me.opt短期入所病院病院療養型医師の配置基準1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型医師の配置基準2 = New System.Windows.Forms.RadioButton()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護病院療養型夜間勤務条件基準 = New System.Windows.Forms.Label()
        Me.opt短期入所病院病院療養型夜間勤務条件基準1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型夜間勤務条件基準2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型夜間勤務条件基準3 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型夜間勤務条件基準4 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型夜間勤務条件基準5 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型夜間勤務条件基準6 = New System.Windows.Forms.RadioButton()
        Me.Panel107 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護病院療養型送迎体制 = New System.Windows.Forms.Label()
        Me.opt短期入所病院病院療養型送迎体制対応不可 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院病院療養型送迎体制対応可 = New System.Windows.Forms.RadioButton()
        Me.Panel127 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護診療所療養型人員配置区分 = New System.Windows.Forms.Label()
        Me.opt短期入所病院診療所療養型人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院診療所療養型人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel125 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護診療所療養型療養環境基準 = New System.Windows.Forms.Label()
        Me.opt短期入所病院診療所療養型療養環境基準1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院診療所療養型療養環境基準2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院診療所療養型療養環境基準3 = New System.Windows.Forms.RadioButton()
        Me.Panel121 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護診療所療養型送迎体制 = New System.Windows.Forms.Label()
        Me.opt短期入所病院診療所療養型送迎体制対応不可 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院診療所療養型送迎体制対応可 = New System.Windows.Forms.RadioButton()
        Me.Panel143 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護痴呆疾患型人員配置区分 = New System.Windows.Forms.Label()
        Me.opt短期入所病院認知症疾患型人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院認知症疾患型人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院認知症疾患型人員配置区分3 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院認知症疾患型人員配置区分4 = New System.Windows.Forms.RadioButton()
        Me.Panel119 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護痴呆疾患型送迎体制 = New System.Windows.Forms.Label()
        Me.opt短期入所病院認知症疾患型送迎体制対応不可 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院認知症疾患型送迎体制対応可 = New System.Windows.Forms.RadioButton()
        Me.Panel135 = New System.Windows.Forms.Panel()
        Me.lbl短期入所療養介護ユニット型認知症疾患型人員配置区分 = New System.Windows.Forms.Label()
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型 = New System.Windows.Forms.RadioButton()
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型 = New System.Windows.Forms.RadioButton()
        Me.Panel140 = New System.Windows.Forms.Panel()
        Me.lbl特定施設入所者生活介護施設等の区分 = New System.Windows.Forms.Label()
        Me.opt特定施設施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設施設等の区分5 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設施設等の区分6 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設施設等の区分7 = New System.Windows.Forms.RadioButton()
        Me.Panel138 = New System.Windows.Forms.Panel()
        Me.lbl特定施設入居者生活介護有料老人ホーム人員配置区分 = New System.Windows.Forms.Label()
        Me.opt特定施設有料老人ホーム人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設有料老人ホーム人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel134 = New System.Windows.Forms.Panel()
        Me.lbl特定施設入居者生活介護軽費老人ホーム人員配置区分 = New System.Windows.Forms.Label()
        Me.opt特定施設軽費老人ホーム人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設軽費老人ホーム人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel124 = New System.Windows.Forms.Panel()
        Me.lbl特定施設入居者生活介護養護老人ホーム人員配置区分 = New System.Windows.Forms.Label()
        Me.opt特定施設養護老人ホーム人員配置区分 = New System.Windows.Forms.RadioButton()
        Me.Panel132 = New System.Windows.Forms.Panel()
        Me.lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分 = New System.Windows.Forms.Label()
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel170 = New System.Windows.Forms.Panel()
        Me.lbl特定施設入居者生活介護機能訓練指導体制 = New System.Windows.Forms.Label()
        Me.opt特定施設機能訓練指導体制1 = New System.Windows.Forms.RadioButton()
        Me.opt特定施設機能訓練指導体制2 = New System.Windows.Forms.RadioButton()
        Me.Panel154 = New System.Windows.Forms.Panel()
        Me.lbl介護老人福祉施設施設等の区分 = New System.Windows.Forms.Label()
        Me.opt介護老人福祉施設施設等の区分１ = New System.Windows.Forms.RadioButton()
        Me.opt介護老人福祉施設施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人福祉施設施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人福祉施設施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.Panel152 = New System.Windows.Forms.Panel()
        Me.lbl介護老人福祉施設機能訓練指導体制 = New System.Windows.Forms.Label()
        Me.opt介護老人福祉機能訓練指導体制1 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人福祉機能訓練指導体制2 = New System.Windows.Forms.RadioButton()
        Me.Panel150 = New System.Windows.Forms.Panel()
        Me.lbl介護老人福祉施設常勤専従医師配置 = New System.Windows.Forms.Label()
        Me.opt介護老人福祉常勤専従医師配置1 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人福祉常勤専従医師配置2 = New System.Windows.Forms.RadioButton()
        Me.Panel146 = New System.Windows.Forms.Panel()
        Me.lbl介護老人福祉施設精神科医師定期的療養指導 = New System.Windows.Forms.Label()
        Me.opt介護老人福祉精神科医師定期的療養指導1 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人福祉精神科医師定期的療養指導2 = New System.Windows.Forms.RadioButton()
        Me.Panel148 = New System.Windows.Forms.Panel()
        Me.lbl介護老人福祉施設夜間勤務条件基準 = New System.Windows.Forms.Label()
        Me.opt介護老人福祉夜間勤務条件基準1 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人福祉夜間勤務条件基準2 = New System.Windows.Forms.RadioButton()
        Me.Panel166 = New System.Windows.Forms.Panel()
        Me.lbl介護老人保健施設施設等の区分 = New System.Windows.Forms.Label()
        Me.opt介護老人保健施設施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人保健施設施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人保健施設施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人保健施設施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人保健施設施設等の区分5 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人保健施設施設等の区分6 = New System.Windows.Forms.RadioButton()
        Me.Panel162 = New System.Windows.Forms.Panel()
        Me.lbl介護老人保健施設リハビリの加算の状況 = New System.Windows.Forms.Label()
        Me.opt介護老人保健施設リハビリ体制1 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人保健施設リハビリ体制2 = New System.Windows.Forms.RadioButton()
        Me.Panel158 = New System.Windows.Forms.Panel()
        Me.lbl介護老人保健施設痴呆専門棟 = New System.Windows.Forms.Label()
        Me.opt介護老人保健施設認知症専門棟1 = New System.Windows.Forms.RadioButton()
        Me.opt介護老人保健施設認知症専門棟2 = New System.Windows.Forms.RadioButton()
        Me.Panel161 = New System.Windows.Forms.Panel()
        Me.lbl居宅介護支援特別地域加算 = New System.Windows.Forms.Label()
        Me.opt居宅介護支援特別地域加算1 = New System.Windows.Forms.RadioButton()
        Me.opt居宅介護支援特別地域加算2 = New System.Windows.Forms.RadioButton()
        Me.Panel218 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型医療施設施設等の区分 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設施設等の区分5 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設施設等の区分6 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設施設等の区分7 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設施設等の区分8 = New System.Windows.Forms.RadioButton()
        Me.Panel200 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型医療施設病院療養型人員配置区分 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設療養型人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型人員配置区分3 = New System.Windows.Forms.RadioButton()
        Me.Panel198 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型医療施設療養型環境基準 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設療養型療養環境基準1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型療養環境基準2 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型療養環境基準3 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型療養環境基準4 = New System.Windows.Forms.RadioButton()
        Me.Panel196 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型医療施設療養型医師の配置基準 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設療養型医師の配置基準1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型医師の配置基準2 = New System.Windows.Forms.RadioButton()
        Me.Panel190 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型医療施設療養型夜間勤務条件基準 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設療養型夜間勤務条件基準1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型夜間勤務条件基準2 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型夜間勤務条件基準3 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型夜間勤務条件基準4 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型夜間勤務条件基準5 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設療養型夜間勤務条件基準6 = New System.Windows.Forms.RadioButton()
        Me.Panel186 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型医療施設診療所型人員配置区分 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設診療所型人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設診療所型人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel184 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型診療所施設療養型環境基準 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設診療所型療養環境基準1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設診療所型療養環境基準2 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設診療所型療養環境基準3 = New System.Windows.Forms.RadioButton()
        Me.Panel192 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型医療施設認知症疾患型人員配置区分 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設認知症疾患型人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設認知症疾患型人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設認知症疾患型人員配置区分3 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設認知症疾患型人員配置区分4 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設認知症疾患型人員配置区分5 = New System.Windows.Forms.RadioButton()
        Me.Panel178 = New System.Windows.Forms.Panel()
        Me.lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分 = New System.Windows.Forms.Label()
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel195 = New System.Windows.Forms.Panel()
        Me.lbl夜間対応型訪問介護施設等の区分 = New System.Windows.Forms.Label()
        Me.opt夜間対応型訪問介護施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt夜間対応型訪問介護施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel174 = New System.Windows.Forms.Panel()
        Me.lbl認知症対応型通所介護施設等の区分 = New System.Windows.Forms.Label()
        Me.opt認知症対応型通所介護施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt認知症対応型通所介護施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt認知症対応型通所介護施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.Panel182 = New System.Windows.Forms.Panel()
        Me.lbl認知症対応型通所介護入浴介助加算 = New System.Windows.Forms.Label()
        Me.opt認知症対応型通所介護入浴介助加算1 = New System.Windows.Forms.RadioButton()
        Me.opt認知症対応型通所介護入浴介助加算2 = New System.Windows.Forms.RadioButton()
        Me.Panel230 = New System.Windows.Forms.Panel()
        Me.lbl地域密着型介護老人福祉施設施設等の区分 = New System.Windows.Forms.Label()
        Me.opt地域密着型介護老人福祉施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型介護老人福祉施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型介護老人福祉施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型介護老人福祉施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.Panel228 = New System.Windows.Forms.Panel()
        Me.lbl地域密着型介護老人福祉施設人員配置区分 = New System.Windows.Forms.Label()
        Me.opt地域密着型介護老人福祉人員配置区分1 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型介護老人福祉人員配置区分2 = New System.Windows.Forms.RadioButton()
        Me.Panel226 = New System.Windows.Forms.Panel()
        Me.lbl地域密着型介護老人福祉施設機能訓練体制 = New System.Windows.Forms.Label()
        Me.opt地域密着型介護老人福祉機能訓練指導体制1 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型介護老人福祉機能訓練指導体制2 = New System.Windows.Forms.RadioButton()
        Me.Panel222 = New System.Windows.Forms.Panel()
        Me.lbl地域密着型介護老人福祉施設常勤専従医師配置 = New System.Windows.Forms.Label()
        Me.opt地域密着型介護老人福祉常勤専従医師配置1 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型介護老人福祉常勤専従医師配置2 = New System.Windows.Forms.RadioButton()
        Me.Panel224 = New System.Windows.Forms.Panel()
        Me.lbl地域密着型介護老人福祉施設精神科医師定期的診療指導 = New System.Windows.Forms.Label()
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2 = New System.Windows.Forms.RadioButton()
        Me.Panel194 = New System.Windows.Forms.Panel()
        Me.lbl地域密着型介護老人福祉施設夜間勤務条件基準 = New System.Windows.Forms.Label()
        Me.opt地域密着型介護老人福祉夜間勤務条件基準1 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型介護老人福祉夜間勤務条件基準2 = New System.Windows.Forms.RadioButton()
        Me.Panel242 = New System.Windows.Forms.Panel()
        Me.lbl地域密着型特定施設入居者介護施設等の区分 = New System.Windows.Forms.Label()
        Me.opt地域密着型特定施設施設等の区分1 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型特定施設施設等の区分2 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型特定施設施設等の区分3 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型特定施設施設等の区分4 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型特定施設施設等の区分5 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型特定施設施設等の区分6 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型特定施設施設等の区分7 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型特定施設施設等の区分8 = New System.Windows.Forms.RadioButton()
        Me.Panel240 = New System.Windows.Forms.Panel()
        Me.lbl地域密着型特定施設入居者介護機能訓練指導体制 = New System.Windows.Forms.Label()
        Me.opt地域密着型特定施設機能訓練指導体制1 = New System.Windows.Forms.RadioButton()
        Me.opt地域密着型特定施設機能訓練指導体制2 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt介護支援事業者整理番号 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt介護支援事業所番号 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt介護支援事業所名 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt介護支援事業者郵便番号 = New System.Windows.Forms.MaskedTextBox()
        Me.btn介護支援事業者郵便番号変換 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt介護支援事業者住所 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt介護支援事業者連絡先 = New System.Windows.Forms.MaskedTextBox()
        Me.lbl介護支援事業所担当 = New System.Windows.Forms.Label()
        Me.txt介護支援事業所担当 = New System.Windows.Forms.TextBox()
        Me.lbl介護支援事業者メールアドレス = New System.Windows.Forms.Label()
        Me.txtメールアドレス = New System.Windows.Forms.TextBox()
        Me.lbl介護支援事業者登録 = New System.Windows.Forms.Label()
        Me.cmdAddNew = New System.Windows.Forms.Button()
        Me.cmdFirst = New System.Windows.Forms.Button()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.btn登録抹消 = New System.Windows.Forms.Button()
        Me.介護支援事業者DataGridView = New System.Windows.Forms.DataGridView()
        Me.整理番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.事業所番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.事業所名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.郵便番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.住所DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.連絡先DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.担当DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.メールアドレスDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl訪問介護割引率 = New System.Windows.Forms.Label()
        Me.txt訪問介護割引率 = New System.Windows.Forms.TextBox()
        Me.lbl訪問介護割引率単位 = New System.Windows.Forms.Label()
        Me.lbl訪問入浴割引率 = New System.Windows.Forms.Label()
        Me.txt訪問入浴割引率 = New System.Windows.Forms.TextBox()
        Me.lbl訪問入浴割引率単位 = New System.Windows.Forms.Label()
        Me.lbl通所介護割引率 = New System.Windows.Forms.Label()
        Me.txt通所介護割引率 = New System.Windows.Forms.TextBox()
        Me.lbl通所介護割引率単位 = New System.Windows.Forms.Label()
        Me.lbl短期入所生活割引率 = New System.Windows.Forms.Label()
        Me.txt短期入所生活割引率 = New System.Windows.Forms.TextBox()
        Me.lbl短期入所生活割引率単位 = New System.Windows.Forms.Label()
        Me.lbl痴呆対応型割引率 = New System.Windows.Forms.Label()
        Me.txt痴呆対応型割引率 = New System.Windows.Forms.TextBox()
        Me.lbl痴呆対応型割引率単位 = New System.Windows.Forms.Label()
        Me.lbl特定施設割引率 = New System.Windows.Forms.Label()
        Me.txt特定施設割引率 = New System.Windows.Forms.TextBox()
        Me.lbl特定施設割引率単位 = New System.Windows.Forms.Label()
        Me.lbl介護老人福祉施設割引率 = New System.Windows.Forms.Label()
        Me.txt介護老人福祉施設割引率 = New System.Windows.Forms.TextBox()
        Me.lbl介護老人福祉施設割引率単位 = New System.Windows.Forms.Label()
        Me.cmdデータベース登録 = New System.Windows.Forms.Button()
        Me.cmd利用者登録 = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.事業者登録BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護支援事業者BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.級地区分1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel300.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel127.SuspendLayout()
        Me.Panel125.SuspendLayout()
        Me.Panel121.SuspendLayout()
        Me.Panel143.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.Panel140.SuspendLayout()
        Me.Panel138.SuspendLayout()
        Me.Panel134.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Panel170.SuspendLayout()
        Me.Panel154.SuspendLayout()
        Me.Panel152.SuspendLayout()
        Me.Panel150.SuspendLayout()
        Me.Panel146.SuspendLayout()
        Me.Panel148.SuspendLayout()
        Me.Panel166.SuspendLayout()
        Me.Panel162.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel218.SuspendLayout()
        Me.Panel200.SuspendLayout()
        Me.Panel198.SuspendLayout()
        Me.Panel196.SuspendLayout()
        Me.Panel190.SuspendLayout()
        Me.Panel186.SuspendLayout()
        Me.Panel184.SuspendLayout()
        Me.Panel192.SuspendLayout()
        Me.Panel178.SuspendLayout()
        Me.Panel195.SuspendLayout()
        Me.Panel174.SuspendLayout()
        Me.Panel182.SuspendLayout()
        Me.Panel230.SuspendLayout()
        Me.Panel228.SuspendLayout()
        Me.Panel226.SuspendLayout()
        Me.Panel222.SuspendLayout()
        Me.Panel224.SuspendLayout()
        Me.Panel194.SuspendLayout()
        Me.Panel242.SuspendLayout()
        Me.Panel240.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.介護支援事業者DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '事業者登録BindingSource
        '
        Me.事業者登録BindingSource.DataMember = "事業者登録"
        Me.事業者登録BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護支援事業者BindingSource
        '
        Me.介護支援事業者BindingSource.DataMember = "介護支援事業者"
        Me.介護支援事業者BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '級地区分1BindingSource
        '
        Me.級地区分1BindingSource.DataMember = "級地区分1"
        Me.級地区分1BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '事業者登録TableAdapter
        '
        Me.事業者登録TableAdapter.ClearBeforeFill = True
        '
        '介護支援事業者TableAdapter
        '
        Me.介護支援事業者TableAdapter.ClearBeforeFill = True
        '
        '級地区分1TableAdapter
        '
        Me.級地区分1TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.事業者登録TableAdapter = Me.事業者登録TableAdapter
        Me.TableAdapterManager.介護支援事業者TableAdapter = Me.介護支援事業者TableAdapter
        Me.TableAdapterManager.級地区分1TableAdapter = Me.級地区分1TableAdapter
        Me.TableAdapterManager.UpdateOrder = VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.BindingSource = Me.介護支援事業者BindingSource
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.Text = "BindingNavigator1"
        ' The list buttons below move through it (PerformClick); it stays hidden like the other forms' navigators.
        Me.BindingNavigator1.Visible = False
        '
        'lbl事業所番号
        '
        Me.lbl事業所番号.AutoSize = True
        Me.lbl事業所番号.Location = New System.Drawing.Point(20, 23)
        Me.lbl事業所番号.Name = "lbl事業所番号"
        Me.lbl事業所番号.TabIndex = 1
        Me.lbl事業所番号.Text = "事業所番号："
        '
        'txt事業所番号
        '
        Me.txt事業所番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "居宅サービス事業所番号", True))
        Me.txt事業所番号.Location = New System.Drawing.Point(140, 20)
        Me.txt事業所番号.Name = "txt事業所番号"
        Me.txt事業所番号.Size = New System.Drawing.Size(120, 19)
        Me.txt事業所番号.TabIndex = 2
        '
        'lbl事業所名
        '
        Me.lbl事業所名.AutoSize = True
        Me.lbl事業所名.Location = New System.Drawing.Point(20, 53)
        Me.lbl事業所名.Name = "lbl事業所名"
        Me.lbl事業所名.TabIndex = 3
        Me.lbl事業所名.Text = "事業所名："
        '
        'txt事業所名
        '
        Me.txt事業所名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "居宅サービス事業者", True))
        Me.txt事業所名.Location = New System.Drawing.Point(140, 50)
        Me.txt事業所名.Name = "txt事業所名"
        Me.txt事業所名.Size = New System.Drawing.Size(400, 19)
        Me.txt事業所名.TabIndex = 4
        '
        'lbl事業所郵便番号
        '
        Me.lbl事業所郵便番号.AutoSize = True
        Me.lbl事業所郵便番号.Location = New System.Drawing.Point(20, 83)
        Me.lbl事業所郵便番号.Name = "lbl事業所郵便番号"
        Me.lbl事業所郵便番号.TabIndex = 5
        Me.lbl事業所郵便番号.Text = "郵便番号："
        '
        '事業所郵便番号
        '
        Me.事業所郵便番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "郵便番号", True))
        Me.事業所郵便番号.Location = New System.Drawing.Point(140, 80)
        Me.事業所郵便番号.Mask = "000-0000"
        Me.事業所郵便番号.Name = "事業所郵便番号"
        Me.事業所郵便番号.Size = New System.Drawing.Size(70, 19)
        Me.事業所郵便番号.TabIndex = 6
        '
        'btn事業所住所変換
        '
        Me.btn事業所住所変換.Location = New System.Drawing.Point(220, 78)
        Me.btn事業所住所変換.Name = "btn事業所住所変換"
        Me.btn事業所住所変換.Size = New System.Drawing.Size(90, 23)
        Me.btn事業所住所変換.TabIndex = 7
        Me.btn事業所住所変換.Text = "〒⇒住所"
        Me.btn事業所住所変換.UseVisualStyleBackColor = True
        '
        'lbl所在地
        '
        Me.lbl所在地.AutoSize = True
        Me.lbl所在地.Location = New System.Drawing.Point(20, 113)
        Me.lbl所在地.Name = "lbl所在地"
        Me.lbl所在地.TabIndex = 8
        Me.lbl所在地.Text = "所在地："
        '
        'txt所在地
        '
        Me.txt所在地.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "所在地", True))
        Me.txt所在地.Location = New System.Drawing.Point(140, 110)
        Me.txt所在地.Name = "txt所在地"
        Me.txt所在地.Size = New System.Drawing.Size(600, 19)
        Me.txt所在地.TabIndex = 9
        '
        'lbl連絡先
        '
        Me.lbl連絡先.AutoSize = True
        Me.lbl連絡先.Location = New System.Drawing.Point(20, 143)
        Me.lbl連絡先.Name = "lbl連絡先"
        Me.lbl連絡先.TabIndex = 10
        Me.lbl連絡先.Text = "連絡先："
        '
        'txt連絡先
        '
        Me.txt連絡先.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "連絡先", True))
        Me.txt連絡先.Location = New System.Drawing.Point(140, 140)
        Me.txt連絡先.Mask = "99900-9990-0000"
        Me.txt連絡先.Name = "txt連絡先"
        Me.txt連絡先.Size = New System.Drawing.Size(120, 19)
        Me.txt連絡先.TabIndex = 11
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(20, 173)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.TabIndex = 12
        Me.lblFax.Text = "FAX："
        '
        'txtFax
        '
        Me.txtFax.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "FAX", True))
        Me.txtFax.Location = New System.Drawing.Point(140, 170)
        Me.txtFax.Mask = "99900-9990-0000"
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(120, 19)
        Me.txtFax.TabIndex = 13
        '
        'lblサービス識別
        '
        Me.lblサービス識別.AutoSize = True
        Me.lblサービス識別.Location = New System.Drawing.Point(20, 203)
        Me.lblサービス識別.Name = "lblサービス識別"
        Me.lblサービス識別.TabIndex = 14
        Me.lblサービス識別.Text = "サービス識別："
        '
        'cboサービス識別
        '
        Me.cboサービス識別.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "サービス識別", True))
        Me.cboサービス識別.FormattingEnabled = True
        Me.cboサービス識別.Items.AddRange(New Object() {"指定事業所", "基準該当事業所", "相当サービス事業所", "その他", "地域密着型事業所", "混在型事業所Ⅰ", "混在型事業所Ⅱ"})
        Me.cboサービス識別.Location = New System.Drawing.Point(140, 200)
        Me.cboサービス識別.Name = "cboサービス識別"
        Me.cboサービス識別.Size = New System.Drawing.Size(160, 20)
        Me.cboサービス識別.TabIndex = 15
        '
        'lbl級地区分
        '
        Me.lbl級地区分.AutoSize = True
        Me.lbl級地区分.Location = New System.Drawing.Point(20, 233)
        Me.lbl級地区分.Name = "lbl級地区分"
        Me.lbl級地区分.TabIndex = 16
        Me.lbl級地区分.Text = "級地区分："
        '
        'cbo級地区分
        '
        Me.cbo級地区分.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "級地区分", True))
        Me.cbo級地区分.FormattingEnabled = True
        Me.cbo級地区分.Items.AddRange(New Object() {"1級地", "2級地", "3級地", "4級地", "5級地", "6級地", "7級地", "その他"})
        Me.cbo級地区分.Location = New System.Drawing.Point(140, 230)
        Me.cbo級地区分.Name = "cbo級地区分"
        Me.cbo級地区分.Size = New System.Drawing.Size(160, 20)
        Me.cbo級地区分.TabIndex = 17
        '
        'lbl級地区分1
        '
        Me.lbl級地区分1.AutoSize = True
        Me.lbl級地区分1.Location = New System.Drawing.Point(20, 266)
        Me.lbl級地区分1.Name = "lbl級地区分1"
        Me.lbl級地区分1.TabIndex = 18
        Me.lbl級地区分1.Text = "級地区分別単価"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.級地区分DataGridViewTextBoxColumn, Me.居宅療養管理指導単価DataGridViewTextBoxColumn, Me.福祉用具貸与単価DataGridViewTextBoxColumn, Me.居宅介護支援単価DataGridViewTextBoxColumn, Me.訪問看護単価DataGridViewTextBoxColumn, Me.訪問リハビリ単価DataGridViewTextBoxColumn, Me.通所介護単価DataGridViewTextBoxColumn, Me.通所リハビリ単価DataGridViewTextBoxColumn, Me.短期入所生活介護単価DataGridViewTextBoxColumn, Me.短期入所療養単価DataGridViewTextBoxColumn, Me.介護福祉施設単価DataGridViewTextBoxColumn, Me.介護保険施設単価DataGridViewTextBoxColumn, Me.介護療養施設単価DataGridViewTextBoxColumn, Me.訪問介護単価DataGridViewTextBoxColumn, Me.訪問入浴介護単価DataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.級地区分1BindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(20, 286)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(930, 274)
        Me.DataGridView1.TabIndex = 19
        '
        '級地区分DataGridViewTextBoxColumn
        '
        Me.級地区分DataGridViewTextBoxColumn.DataPropertyName = "級地区分"
        Me.級地区分DataGridViewTextBoxColumn.HeaderText = "級地区分"
        Me.級地区分DataGridViewTextBoxColumn.Name = "級地区分DataGridViewTextBoxColumn"
        Me.級地区分DataGridViewTextBoxColumn.ReadOnly = True
        '
        '居宅療養管理指導単価DataGridViewTextBoxColumn
        '
        Me.居宅療養管理指導単価DataGridViewTextBoxColumn.DataPropertyName = "居宅療養管理指導単価"
        Me.居宅療養管理指導単価DataGridViewTextBoxColumn.HeaderText = "居宅療養管理指導単価"
        Me.居宅療養管理指導単価DataGridViewTextBoxColumn.Name = "居宅療養管理指導単価DataGridViewTextBoxColumn"
        Me.居宅療養管理指導単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '福祉用具貸与単価DataGridViewTextBoxColumn
        '
        Me.福祉用具貸与単価DataGridViewTextBoxColumn.DataPropertyName = "福祉用具貸与単価"
        Me.福祉用具貸与単価DataGridViewTextBoxColumn.HeaderText = "福祉用具貸与単価"
        Me.福祉用具貸与単価DataGridViewTextBoxColumn.Name = "福祉用具貸与単価DataGridViewTextBoxColumn"
        Me.福祉用具貸与単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '居宅介護支援単価DataGridViewTextBoxColumn
        '
        Me.居宅介護支援単価DataGridViewTextBoxColumn.DataPropertyName = "居宅介護支援単価"
        Me.居宅介護支援単価DataGridViewTextBoxColumn.HeaderText = "居宅介護支援単価"
        Me.居宅介護支援単価DataGridViewTextBoxColumn.Name = "居宅介護支援単価DataGridViewTextBoxColumn"
        Me.居宅介護支援単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '訪問看護単価DataGridViewTextBoxColumn
        '
        Me.訪問看護単価DataGridViewTextBoxColumn.DataPropertyName = "訪問看護単価"
        Me.訪問看護単価DataGridViewTextBoxColumn.HeaderText = "訪問看護単価"
        Me.訪問看護単価DataGridViewTextBoxColumn.Name = "訪問看護単価DataGridViewTextBoxColumn"
        Me.訪問看護単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '訪問リハビリ単価DataGridViewTextBoxColumn
        '
        Me.訪問リハビリ単価DataGridViewTextBoxColumn.DataPropertyName = "訪問リハビリ単価"
        Me.訪問リハビリ単価DataGridViewTextBoxColumn.HeaderText = "訪問リハビリ単価"
        Me.訪問リハビリ単価DataGridViewTextBoxColumn.Name = "訪問リハビリ単価DataGridViewTextBoxColumn"
        Me.訪問リハビリ単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '通所介護単価DataGridViewTextBoxColumn
        '
        Me.通所介護単価DataGridViewTextBoxColumn.DataPropertyName = "通所介護単価"
        Me.通所介護単価DataGridViewTextBoxColumn.HeaderText = "通所介護単価"
        Me.通所介護単価DataGridViewTextBoxColumn.Name = "通所介護単価DataGridViewTextBoxColumn"
        Me.通所介護単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '通所リハビリ単価DataGridViewTextBoxColumn
        '
        Me.通所リハビリ単価DataGridViewTextBoxColumn.DataPropertyName = "通所リハビリ単価"
        Me.通所リハビリ単価DataGridViewTextBoxColumn.HeaderText = "通所リハビリ単価"
        Me.通所リハビリ単価DataGridViewTextBoxColumn.Name = "通所リハビリ単価DataGridViewTextBoxColumn"
        Me.通所リハビリ単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '短期入所生活介護単価DataGridViewTextBoxColumn
        '
        Me.短期入所生活介護単価DataGridViewTextBoxColumn.DataPropertyName = "短期入所生活介護単価"
        Me.短期入所生活介護単価DataGridViewTextBoxColumn.HeaderText = "短期入所生活介護単価"
        Me.短期入所生活介護単価DataGridViewTextBoxColumn.Name = "短期入所生活介護単価DataGridViewTextBoxColumn"
        Me.短期入所生活介護単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '短期入所療養単価DataGridViewTextBoxColumn
        '
        Me.短期入所療養単価DataGridViewTextBoxColumn.DataPropertyName = "短期入所療養単価"
        Me.短期入所療養単価DataGridViewTextBoxColumn.HeaderText = "短期入所療養単価"
        Me.短期入所療養単価DataGridViewTextBoxColumn.Name = "短期入所療養単価DataGridViewTextBoxColumn"
        Me.短期入所療養単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '介護福祉施設単価DataGridViewTextBoxColumn
        '
        Me.介護福祉施設単価DataGridViewTextBoxColumn.DataPropertyName = "介護福祉施設単価"
        Me.介護福祉施設単価DataGridViewTextBoxColumn.HeaderText = "介護福祉施設単価"
        Me.介護福祉施設単価DataGridViewTextBoxColumn.Name = "介護福祉施設単価DataGridViewTextBoxColumn"
        Me.介護福祉施設単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '介護保険施設単価DataGridViewTextBoxColumn
        '
        Me.介護保険施設単価DataGridViewTextBoxColumn.DataPropertyName = "介護保険施設単価"
        Me.介護保険施設単価DataGridViewTextBoxColumn.HeaderText = "介護保険施設単価"
        Me.介護保険施設単価DataGridViewTextBoxColumn.Name = "介護保険施設単価DataGridViewTextBoxColumn"
        Me.介護保険施設単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '介護療養施設単価DataGridViewTextBoxColumn
        '
        Me.介護療養施設単価DataGridViewTextBoxColumn.DataPropertyName = "介護療養施設単価"
        Me.介護療養施設単価DataGridViewTextBoxColumn.HeaderText = "介護療養施設単価"
        Me.介護療養施設単価DataGridViewTextBoxColumn.Name = "介護療養施設単価DataGridViewTextBoxColumn"
        Me.介護療養施設単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '訪問介護単価DataGridViewTextBoxColumn
        '
        Me.訪問介護単価DataGridViewTextBoxColumn.DataPropertyName = "訪問介護単価"
        Me.訪問介護単価DataGridViewTextBoxColumn.HeaderText = "訪問介護単価"
        Me.訪問介護単価DataGridViewTextBoxColumn.Name = "訪問介護単価DataGridViewTextBoxColumn"
        Me.訪問介護単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        '訪問入浴介護単価DataGridViewTextBoxColumn
        '
        Me.訪問入浴介護単価DataGridViewTextBoxColumn.DataPropertyName = "訪問入浴介護単価"
        Me.訪問入浴介護単価DataGridViewTextBoxColumn.HeaderText = "訪問入浴介護単価"
        Me.訪問入浴介護単価DataGridViewTextBoxColumn.Name = "訪問入浴介護単価DataGridViewTextBoxColumn"
        Me.訪問入浴介護単価DataGridViewTextBoxColumn.ReadOnly = True
        '
        'chk11
        '
        Me.chk11.AutoSize = True
        Me.chk11.Location = New System.Drawing.Point(20, 16)
        Me.chk11.Name = "chk11"
        Me.chk11.TabIndex = 20
        Me.chk11.Text = "11 訪問介護"
        Me.chk11.UseVisualStyleBackColor = True
        '
        'chk12
        '
        Me.chk12.AutoSize = True
        Me.chk12.Location = New System.Drawing.Point(20, 48)
        Me.chk12.Name = "chk12"
        Me.chk12.TabIndex = 21
        Me.chk12.Text = "12 訪問入浴介護"
        Me.chk12.UseVisualStyleBackColor = True
        '
        'chk13
        '
        Me.chk13.AutoSize = True
        Me.chk13.Location = New System.Drawing.Point(20, 80)
        Me.chk13.Name = "chk13"
        Me.chk13.TabIndex = 22
        Me.chk13.Text = "13 訪問看護"
        Me.chk13.UseVisualStyleBackColor = True
        '
        'chk14
        '
        Me.chk14.AutoSize = True
        Me.chk14.Location = New System.Drawing.Point(20, 112)
        Me.chk14.Name = "chk14"
        Me.chk14.TabIndex = 23
        Me.chk14.Text = "14 訪問リハビリテーション"
        Me.chk14.UseVisualStyleBackColor = True
        '
        'chk15
        '
        Me.chk15.AutoSize = True
        Me.chk15.Location = New System.Drawing.Point(20, 144)
        Me.chk15.Name = "chk15"
        Me.chk15.TabIndex = 24
        Me.chk15.Text = "15 通所介護"
        Me.chk15.UseVisualStyleBackColor = True
        '
        'chk16
        '
        Me.chk16.AutoSize = True
        Me.chk16.Location = New System.Drawing.Point(20, 176)
        Me.chk16.Name = "chk16"
        Me.chk16.TabIndex = 25
        Me.chk16.Text = "16 通所リハビリテーション"
        Me.chk16.UseVisualStyleBackColor = True
        '
        'chk17
        '
        Me.chk17.AutoSize = True
        Me.chk17.Location = New System.Drawing.Point(20, 208)
        Me.chk17.Name = "chk17"
        Me.chk17.TabIndex = 26
        Me.chk17.Text = "17 福祉用具貸与"
        Me.chk17.UseVisualStyleBackColor = True
        '
        'chk21
        '
        Me.chk21.AutoSize = True
        Me.chk21.Location = New System.Drawing.Point(20, 240)
        Me.chk21.Name = "chk21"
        Me.chk21.TabIndex = 27
        Me.chk21.Text = "21 短期入所生活介護"
        Me.chk21.UseVisualStyleBackColor = True
        '
        'chk22
        '
        Me.chk22.AutoSize = True
        Me.chk22.Location = New System.Drawing.Point(20, 272)
        Me.chk22.Name = "chk22"
        Me.chk22.TabIndex = 28
        Me.chk22.Text = "22 短期入所療養介護 保健"
        Me.chk22.UseVisualStyleBackColor = True
        '
        'chk23
        '
        Me.chk23.AutoSize = True
        Me.chk23.Location = New System.Drawing.Point(20, 304)
        Me.chk23.Name = "chk23"
        Me.chk23.TabIndex = 29
        Me.chk23.Text = "23 短期入所療養介護 医療施設等"
        Me.chk23.UseVisualStyleBackColor = True
        '
        'chk24
        '
        Me.chk24.AutoSize = True
        Me.chk24.Location = New System.Drawing.Point(20, 336)
        Me.chk24.Name = "chk24"
        Me.chk24.TabIndex = 30
        Me.chk24.Text = "24 介護予防短期入所生活介護"
        Me.chk24.UseVisualStyleBackColor = True
        '
        'chk25
        '
        Me.chk25.AutoSize = True
        Me.chk25.Location = New System.Drawing.Point(20, 368)
        Me.chk25.Name = "chk25"
        Me.chk25.TabIndex = 31
        Me.chk25.Text = "25 介護予防短期入所療養介護 保健"
        Me.chk25.UseVisualStyleBackColor = True
        '
        'chk26
        '
        Me.chk26.AutoSize = True
        Me.chk26.Location = New System.Drawing.Point(20, 400)
        Me.chk26.Name = "chk26"
        Me.chk26.TabIndex = 32
        Me.chk26.Text = "26 介護予防短期入所療養介護 医療施設等"
        Me.chk26.UseVisualStyleBackColor = True
        '
        'chk31
        '
        Me.chk31.AutoSize = True
        Me.chk31.Location = New System.Drawing.Point(20, 432)
        Me.chk31.Name = "chk31"
        Me.chk31.TabIndex = 33
        Me.chk31.Text = "31 居宅療養管理指導"
        Me.chk31.UseVisualStyleBackColor = True
        '
        'chk32
        '
        Me.chk32.AutoSize = True
        Me.chk32.Location = New System.Drawing.Point(20, 464)
        Me.chk32.Name = "chk32"
        Me.chk32.TabIndex = 34
        Me.chk32.Text = "32 認知症対応型共同生活介護"
        Me.chk32.UseVisualStyleBackColor = True
        '
        'chk33
        '
        Me.chk33.AutoSize = True
        Me.chk33.Location = New System.Drawing.Point(20, 496)
        Me.chk33.Name = "chk33"
        Me.chk33.TabIndex = 35
        Me.chk33.Text = "33 特定施設入居者生活介護"
        Me.chk33.UseVisualStyleBackColor = True
        '
        'chk34
        '
        Me.chk34.AutoSize = True
        Me.chk34.Location = New System.Drawing.Point(340, 16)
        Me.chk34.Name = "chk34"
        Me.chk34.TabIndex = 36
        Me.chk34.Text = "34 介護予防居宅療養管理指導"
        Me.chk34.UseVisualStyleBackColor = True
        '
        'chk35
        '
        Me.chk35.AutoSize = True
        Me.chk35.Location = New System.Drawing.Point(340, 48)
        Me.chk35.Name = "chk35"
        Me.chk35.TabIndex = 37
        Me.chk35.Text = "35 介護予防特定施設入居者生活介護"
        Me.chk35.UseVisualStyleBackColor = True
        '
        'chk36
        '
        Me.chk36.AutoSize = True
        Me.chk36.Location = New System.Drawing.Point(340, 80)
        Me.chk36.Name = "chk36"
        Me.chk36.TabIndex = 38
        Me.chk36.Text = "36 地域密着型特定施設入居者生活介護"
        Me.chk36.UseVisualStyleBackColor = True
        '
        'chk37
        '
        Me.chk37.AutoSize = True
        Me.chk37.Location = New System.Drawing.Point(340, 112)
        Me.chk37.Name = "chk37"
        Me.chk37.TabIndex = 39
        Me.chk37.Text = "37 介護予防認知症対応型共同生活介護"
        Me.chk37.UseVisualStyleBackColor = True
        '
        'chk38
        '
        Me.chk38.AutoSize = True
        Me.chk38.Location = New System.Drawing.Point(340, 144)
        Me.chk38.Name = "chk38"
        Me.chk38.TabIndex = 40
        Me.chk38.Text = "38 認知症対応型共同生活介護 短期利用型"
        Me.chk38.UseVisualStyleBackColor = True
        '
        'chk39
        '
        Me.chk39.AutoSize = True
        Me.chk39.Location = New System.Drawing.Point(340, 176)
        Me.chk39.Name = "chk39"
        Me.chk39.TabIndex = 41
        Me.chk39.Text = "39 介護予防認知症対応型共同生活介護 短期利用型"
        Me.chk39.UseVisualStyleBackColor = True
        '
        'chk41
        '
        Me.chk41.AutoSize = True
        Me.chk41.Location = New System.Drawing.Point(340, 208)
        Me.chk41.Name = "chk41"
        Me.chk41.TabIndex = 42
        Me.chk41.Text = "41 特定福祉用具販売"
        Me.chk41.UseVisualStyleBackColor = True
        '
        'chk42
        '
        Me.chk42.AutoSize = True
        Me.chk42.Location = New System.Drawing.Point(340, 240)
        Me.chk42.Name = "chk42"
        Me.chk42.TabIndex = 43
        Me.chk42.Text = "42 住宅改修"
        Me.chk42.UseVisualStyleBackColor = True
        '
        'chk43
        '
        Me.chk43.AutoSize = True
        Me.chk43.Location = New System.Drawing.Point(340, 272)
        Me.chk43.Name = "chk43"
        Me.chk43.TabIndex = 44
        Me.chk43.Text = "43 居宅介護支援"
        Me.chk43.UseVisualStyleBackColor = True
        '
        'chk44
        '
        Me.chk44.AutoSize = True
        Me.chk44.Location = New System.Drawing.Point(340, 304)
        Me.chk44.Name = "chk44"
        Me.chk44.TabIndex = 45
        Me.chk44.Text = "44 特定介護予防福祉用具販売"
        Me.chk44.UseVisualStyleBackColor = True
        '
        'chk45
        '
        Me.chk45.AutoSize = True
        Me.chk45.Location = New System.Drawing.Point(340, 336)
        Me.chk45.Name = "chk45"
        Me.chk45.TabIndex = 46
        Me.chk45.Text = "45 介護予防住宅改修"
        Me.chk45.UseVisualStyleBackColor = True
        '
        'chk46
        '
        Me.chk46.AutoSize = True
        Me.chk46.Location = New System.Drawing.Point(340, 368)
        Me.chk46.Name = "chk46"
        Me.chk46.TabIndex = 47
        Me.chk46.Text = "46 介護予防支援"
        Me.chk46.UseVisualStyleBackColor = True
        '
        'chk51
        '
        Me.chk51.AutoSize = True
        Me.chk51.Location = New System.Drawing.Point(340, 400)
        Me.chk51.Name = "chk51"
        Me.chk51.TabIndex = 48
        Me.chk51.Text = "51 介護老人福祉施設サービス"
        Me.chk51.UseVisualStyleBackColor = True
        '
        'chk52
        '
        Me.chk52.AutoSize = True
        Me.chk52.Location = New System.Drawing.Point(340, 432)
        Me.chk52.Name = "chk52"
        Me.chk52.TabIndex = 49
        Me.chk52.Text = "52 介護老人保健施設サービス"
        Me.chk52.UseVisualStyleBackColor = True
        '
        'chk53
        '
        Me.chk53.AutoSize = True
        Me.chk53.Location = New System.Drawing.Point(340, 464)
        Me.chk53.Name = "chk53"
        Me.chk53.TabIndex = 50
        Me.chk53.Text = "53 介護療養型医療施設サービス"
        Me.chk53.UseVisualStyleBackColor = True
        '
        'chk54
        '
        Me.chk54.AutoSize = True
        Me.chk54.Location = New System.Drawing.Point(340, 496)
        Me.chk54.Name = "chk54"
        Me.chk54.TabIndex = 51
        Me.chk54.Text = "54 地域密着型介護老人福祉施設"
        Me.chk54.UseVisualStyleBackColor = True
        '
        'chk59
        '
        Me.chk59.AutoSize = True
        Me.chk59.Location = New System.Drawing.Point(660, 16)
        Me.chk59.Name = "chk59"
        Me.chk59.TabIndex = 52
        Me.chk59.Text = "59 特定入所者介護サービス等"
        Me.chk59.UseVisualStyleBackColor = True
        '
        'chk61
        '
        Me.chk61.AutoSize = True
        Me.chk61.Location = New System.Drawing.Point(660, 48)
        Me.chk61.Name = "chk61"
        Me.chk61.TabIndex = 53
        Me.chk61.Text = "61 介護予防訪問介護"
        Me.chk61.UseVisualStyleBackColor = True
        '
        'chk62
        '
        Me.chk62.AutoSize = True
        Me.chk62.Location = New System.Drawing.Point(660, 80)
        Me.chk62.Name = "chk62"
        Me.chk62.TabIndex = 54
        Me.chk62.Text = "62 介護予防訪問入浴介護"
        Me.chk62.UseVisualStyleBackColor = True
        '
        'chk63
        '
        Me.chk63.AutoSize = True
        Me.chk63.Location = New System.Drawing.Point(660, 112)
        Me.chk63.Name = "chk63"
        Me.chk63.TabIndex = 55
        Me.chk63.Text = "63 介護予防訪問看護"
        Me.chk63.UseVisualStyleBackColor = True
        '
        'chk64
        '
        Me.chk64.AutoSize = True
        Me.chk64.Location = New System.Drawing.Point(660, 144)
        Me.chk64.Name = "chk64"
        Me.chk64.TabIndex = 56
        Me.chk64.Text = "64 介護予防訪問リハビリテーション"
        Me.chk64.UseVisualStyleBackColor = True
        '
        'chk65
        '
        Me.chk65.AutoSize = True
        Me.chk65.Location = New System.Drawing.Point(660, 176)
        Me.chk65.Name = "chk65"
        Me.chk65.TabIndex = 57
        Me.chk65.Text = "65 介護予防通所介護"
        Me.chk65.UseVisualStyleBackColor = True
        '
        'chk66
        '
        Me.chk66.AutoSize = True
        Me.chk66.Location = New System.Drawing.Point(660, 208)
        Me.chk66.Name = "chk66"
        Me.chk66.TabIndex = 58
        Me.chk66.Text = "66 介護予防通所リハビリテーション"
        Me.chk66.UseVisualStyleBackColor = True
        '
        'chk67
        '
        Me.chk67.AutoSize = True
        Me.chk67.Location = New System.Drawing.Point(660, 240)
        Me.chk67.Name = "chk67"
        Me.chk67.TabIndex = 59
        Me.chk67.Text = "67 介護予防福祉用具貸与"
        Me.chk67.UseVisualStyleBackColor = True
        '
        'chk71
        '
        Me.chk71.AutoSize = True
        Me.chk71.Location = New System.Drawing.Point(660, 272)
        Me.chk71.Name = "chk71"
        Me.chk71.TabIndex = 60
        Me.chk71.Text = "71 夜間対応型訪問介護"
        Me.chk71.UseVisualStyleBackColor = True
        '
        'chk72
        '
        Me.chk72.AutoSize = True
        Me.chk72.Location = New System.Drawing.Point(660, 304)
        Me.chk72.Name = "chk72"
        Me.chk72.TabIndex = 61
        Me.chk72.Text = "72 認知症対応型通所介護"
        Me.chk72.UseVisualStyleBackColor = True
        '
        'chk73
        '
        Me.chk73.AutoSize = True
        Me.chk73.Location = New System.Drawing.Point(660, 336)
        Me.chk73.Name = "chk73"
        Me.chk73.TabIndex = 62
        Me.chk73.Text = "73 小規模多機能型居宅介護"
        Me.chk73.UseVisualStyleBackColor = True
        '
        'chk74
        '
        Me.chk74.AutoSize = True
        Me.chk74.Location = New System.Drawing.Point(660, 368)
        Me.chk74.Name = "chk74"
        Me.chk74.TabIndex = 63
        Me.chk74.Text = "74 介護予防認知症対応型通所介護"
        Me.chk74.UseVisualStyleBackColor = True
        '
        'chk75
        '
        Me.chk75.AutoSize = True
        Me.chk75.Location = New System.Drawing.Point(660, 400)
        Me.chk75.Name = "chk75"
        Me.chk75.TabIndex = 64
        Me.chk75.Text = "75 介護予防小規模多機能型居宅介護"
        Me.chk75.UseVisualStyleBackColor = True
        '
        'chk81
        '
        Me.chk81.AutoSize = True
        Me.chk81.Location = New System.Drawing.Point(660, 432)
        Me.chk81.Name = "chk81"
        Me.chk81.TabIndex = 65
        Me.chk81.Text = "81 その他 市町村特別給付等"
        Me.chk81.UseVisualStyleBackColor = True
        '
        'lbl訪問介護施設等の区分
        '
        Me.lbl訪問介護施設等の区分.AutoSize = True
        Me.lbl訪問介護施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl訪問介護施設等の区分.Name = "lbl訪問介護施設等の区分"
        Me.lbl訪問介護施設等の区分.Text = "訪問介護施設等の区分"
        '
        'opt訪問介護施設等の区分1
        '
        Me.opt訪問介護施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt訪問介護施設等の区分1.Name = "opt訪問介護施設等の区分1"
        Me.opt訪問介護施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問介護施設等の区分1.TabIndex = 66
        Me.opt訪問介護施設等の区分1.TabStop = True
        Me.opt訪問介護施設等の区分1.Text = "1"
        Me.opt訪問介護施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt訪問介護施設等の区分2
        '
        Me.opt訪問介護施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt訪問介護施設等の区分2.Name = "opt訪問介護施設等の区分2"
        Me.opt訪問介護施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問介護施設等の区分2.TabIndex = 67
        Me.opt訪問介護施設等の区分2.TabStop = True
        Me.opt訪問介護施設等の区分2.Text = "2"
        Me.opt訪問介護施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt訪問介護施設等の区分3
        '
        Me.opt訪問介護施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt訪問介護施設等の区分3.Name = "opt訪問介護施設等の区分3"
        Me.opt訪問介護施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問介護施設等の区分3.TabIndex = 68
        Me.opt訪問介護施設等の区分3.TabStop = True
        Me.opt訪問介護施設等の区分3.Text = "3"
        Me.opt訪問介護施設等の区分3.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.lbl訪問介護施設等の区分)
        Me.Panel10.Controls.Add(Me.opt訪問介護施設等の区分1)
        Me.Panel10.Controls.Add(Me.opt訪問介護施設等の区分2)
        Me.Panel10.Controls.Add(Me.opt訪問介護施設等の区分3)
        Me.Panel10.Enabled = False
        Me.Panel10.Location = New System.Drawing.Point(8, 8)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(476, 48)
        Me.Panel10.TabIndex = 69
        '
        'lbl訪問介護特別地域加算
        '
        Me.lbl訪問介護特別地域加算.AutoSize = True
        Me.lbl訪問介護特別地域加算.Location = New System.Drawing.Point(4, 4)
        Me.lbl訪問介護特別地域加算.Name = "lbl訪問介護特別地域加算"
        Me.lbl訪問介護特別地域加算.Text = "訪問介護特別地域加算"
        '
        'opt訪問介護特別地域加算無
        '
        Me.opt訪問介護特別地域加算無.Location = New System.Drawing.Point(12, 22)
        Me.opt訪問介護特別地域加算無.Name = "opt訪問介護特別地域加算無"
        Me.opt訪問介護特別地域加算無.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問介護特別地域加算無.TabIndex = 70
        Me.opt訪問介護特別地域加算無.TabStop = True
        Me.opt訪問介護特別地域加算無.Text = "無"
        Me.opt訪問介護特別地域加算無.UseVisualStyleBackColor = True
        '
        'opt訪問介護特別地域加算有
        '
        Me.opt訪問介護特別地域加算有.Location = New System.Drawing.Point(57, 22)
        Me.opt訪問介護特別地域加算有.Name = "opt訪問介護特別地域加算有"
        Me.opt訪問介護特別地域加算有.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問介護特別地域加算有.TabIndex = 71
        Me.opt訪問介護特別地域加算有.TabStop = True
        Me.opt訪問介護特別地域加算有.Text = "有"
        Me.opt訪問介護特別地域加算有.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.lbl訪問介護特別地域加算)
        Me.Panel12.Controls.Add(Me.opt訪問介護特別地域加算無)
        Me.Panel12.Controls.Add(Me.opt訪問介護特別地域加算有)
        Me.Panel12.Enabled = False
        Me.Panel12.Location = New System.Drawing.Point(492, 8)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(476, 48)
        Me.Panel12.TabIndex = 72
        '
        'lbl訪問入浴介護特別地域加算
        '
        Me.lbl訪問入浴介護特別地域加算.AutoSize = True
        Me.lbl訪問入浴介護特別地域加算.Location = New System.Drawing.Point(4, 4)
        Me.lbl訪問入浴介護特別地域加算.Name = "lbl訪問入浴介護特別地域加算"
        Me.lbl訪問入浴介護特別地域加算.Text = "訪問入浴介護特別地域加算"
        '
        'opt訪問入浴介護特別地域加算無
        '
        Me.opt訪問入浴介護特別地域加算無.Location = New System.Drawing.Point(12, 22)
        Me.opt訪問入浴介護特別地域加算無.Name = "opt訪問入浴介護特別地域加算無"
        Me.opt訪問入浴介護特別地域加算無.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問入浴介護特別地域加算無.TabIndex = 73
        Me.opt訪問入浴介護特別地域加算無.TabStop = True
        Me.opt訪問入浴介護特別地域加算無.Text = "無"
        Me.opt訪問入浴介護特別地域加算無.UseVisualStyleBackColor = True
        '
        'opt訪問入浴介護特別地域加算有
        '
        Me.opt訪問入浴介護特別地域加算有.Location = New System.Drawing.Point(57, 22)
        Me.opt訪問入浴介護特別地域加算有.Name = "opt訪問入浴介護特別地域加算有"
        Me.opt訪問入浴介護特別地域加算有.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問入浴介護特別地域加算有.TabIndex = 74
        Me.opt訪問入浴介護特別地域加算有.TabStop = True
        Me.opt訪問入浴介護特別地域加算有.Text = "有"
        Me.opt訪問入浴介護特別地域加算有.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.lbl訪問入浴介護特別地域加算)
        Me.Panel21.Controls.Add(Me.opt訪問入浴介護特別地域加算無)
        Me.Panel21.Controls.Add(Me.opt訪問入浴介護特別地域加算有)
        Me.Panel21.Enabled = False
        Me.Panel21.Location = New System.Drawing.Point(8, 62)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(476, 48)
        Me.Panel21.TabIndex = 75
        '
        'lbl訪問看護施設等の区分
        '
        Me.lbl訪問看護施設等の区分.AutoSize = True
        Me.lbl訪問看護施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl訪問看護施設等の区分.Name = "lbl訪問看護施設等の区分"
        Me.lbl訪問看護施設等の区分.Text = "訪問看護施設等の区分"
        '
        'opt訪問看護施設等の区分1
        '
        Me.opt訪問看護施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt訪問看護施設等の区分1.Name = "opt訪問看護施設等の区分1"
        Me.opt訪問看護施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問看護施設等の区分1.TabIndex = 76
        Me.opt訪問看護施設等の区分1.TabStop = True
        Me.opt訪問看護施設等の区分1.Text = "1"
        Me.opt訪問看護施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt訪問看護施設等の区分2
        '
        Me.opt訪問看護施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt訪問看護施設等の区分2.Name = "opt訪問看護施設等の区分2"
        Me.opt訪問看護施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問看護施設等の区分2.TabIndex = 77
        Me.opt訪問看護施設等の区分2.TabStop = True
        Me.opt訪問看護施設等の区分2.Text = "2"
        Me.opt訪問看護施設等の区分2.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.lbl訪問看護施設等の区分)
        Me.Panel17.Controls.Add(Me.opt訪問看護施設等の区分1)
        Me.Panel17.Controls.Add(Me.opt訪問看護施設等の区分2)
        Me.Panel17.Enabled = False
        Me.Panel17.Location = New System.Drawing.Point(492, 62)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(476, 48)
        Me.Panel17.TabIndex = 78
        '
        'lbl訪問看護特別地域加算
        '
        Me.lbl訪問看護特別地域加算.AutoSize = True
        Me.lbl訪問看護特別地域加算.Location = New System.Drawing.Point(4, 4)
        Me.lbl訪問看護特別地域加算.Name = "lbl訪問看護特別地域加算"
        Me.lbl訪問看護特別地域加算.Text = "訪問看護特別地域加算"
        '
        'opt訪問看護特別地域加算無
        '
        Me.opt訪問看護特別地域加算無.Location = New System.Drawing.Point(12, 22)
        Me.opt訪問看護特別地域加算無.Name = "opt訪問看護特別地域加算無"
        Me.opt訪問看護特別地域加算無.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問看護特別地域加算無.TabIndex = 79
        Me.opt訪問看護特別地域加算無.TabStop = True
        Me.opt訪問看護特別地域加算無.Text = "無"
        Me.opt訪問看護特別地域加算無.UseVisualStyleBackColor = True
        '
        'opt訪問看護特別地域加算有
        '
        Me.opt訪問看護特別地域加算有.Location = New System.Drawing.Point(57, 22)
        Me.opt訪問看護特別地域加算有.Name = "opt訪問看護特別地域加算有"
        Me.opt訪問看護特別地域加算有.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問看護特別地域加算有.TabIndex = 80
        Me.opt訪問看護特別地域加算有.TabStop = True
        Me.opt訪問看護特別地域加算有.Text = "有"
        Me.opt訪問看護特別地域加算有.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.lbl訪問看護特別地域加算)
        Me.Panel15.Controls.Add(Me.opt訪問看護特別地域加算無)
        Me.Panel15.Controls.Add(Me.opt訪問看護特別地域加算有)
        Me.Panel15.Enabled = False
        Me.Panel15.Location = New System.Drawing.Point(8, 116)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(476, 48)
        Me.Panel15.TabIndex = 81
        '
        'lbl訪問看護緊急時訪問看護加算
        '
        Me.lbl訪問看護緊急時訪問看護加算.AutoSize = True
        Me.lbl訪問看護緊急時訪問看護加算.Location = New System.Drawing.Point(4, 4)
        Me.lbl訪問看護緊急時訪問看護加算.Name = "lbl訪問看護緊急時訪問看護加算"
        Me.lbl訪問看護緊急時訪問看護加算.Text = "訪問看護緊急時訪問看護加算"
        '
        'opt訪問看護緊急時訪問看護加算無
        '
        Me.opt訪問看護緊急時訪問看護加算無.Location = New System.Drawing.Point(12, 22)
        Me.opt訪問看護緊急時訪問看護加算無.Name = "opt訪問看護緊急時訪問看護加算無"
        Me.opt訪問看護緊急時訪問看護加算無.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問看護緊急時訪問看護加算無.TabIndex = 82
        Me.opt訪問看護緊急時訪問看護加算無.TabStop = True
        Me.opt訪問看護緊急時訪問看護加算無.Text = "無"
        Me.opt訪問看護緊急時訪問看護加算無.UseVisualStyleBackColor = True
        '
        'opt訪問看護緊急時訪問看護加算有
        '
        Me.opt訪問看護緊急時訪問看護加算有.Location = New System.Drawing.Point(57, 22)
        Me.opt訪問看護緊急時訪問看護加算有.Name = "opt訪問看護緊急時訪問看護加算有"
        Me.opt訪問看護緊急時訪問看護加算有.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問看護緊急時訪問看護加算有.TabIndex = 83
        Me.opt訪問看護緊急時訪問看護加算有.TabStop = True
        Me.opt訪問看護緊急時訪問看護加算有.Text = "有"
        Me.opt訪問看護緊急時訪問看護加算有.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.lbl訪問看護緊急時訪問看護加算)
        Me.Panel26.Controls.Add(Me.opt訪問看護緊急時訪問看護加算無)
        Me.Panel26.Controls.Add(Me.opt訪問看護緊急時訪問看護加算有)
        Me.Panel26.Enabled = False
        Me.Panel26.Location = New System.Drawing.Point(492, 116)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(476, 48)
        Me.Panel26.TabIndex = 84
        '
        'lbl訪問看護特別管理体制
        '
        Me.lbl訪問看護特別管理体制.AutoSize = True
        Me.lbl訪問看護特別管理体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl訪問看護特別管理体制.Name = "lbl訪問看護特別管理体制"
        Me.lbl訪問看護特別管理体制.Text = "訪問看護特別管理体制"
        '
        'opt訪問看護特別管理加算対応不可
        '
        Me.opt訪問看護特別管理加算対応不可.Location = New System.Drawing.Point(12, 22)
        Me.opt訪問看護特別管理加算対応不可.Name = "opt訪問看護特別管理加算対応不可"
        Me.opt訪問看護特別管理加算対応不可.Size = New System.Drawing.Size(76, 20)
        Me.opt訪問看護特別管理加算対応不可.TabIndex = 85
        Me.opt訪問看護特別管理加算対応不可.TabStop = True
        Me.opt訪問看護特別管理加算対応不可.Text = "対応不可"
        Me.opt訪問看護特別管理加算対応不可.UseVisualStyleBackColor = True
        '
        'opt訪問看護特別管理加算対応可
        '
        Me.opt訪問看護特別管理加算対応可.Location = New System.Drawing.Point(96, 22)
        Me.opt訪問看護特別管理加算対応可.Name = "opt訪問看護特別管理加算対応可"
        Me.opt訪問看護特別管理加算対応可.Size = New System.Drawing.Size(63, 20)
        Me.opt訪問看護特別管理加算対応可.TabIndex = 86
        Me.opt訪問看護特別管理加算対応可.TabStop = True
        Me.opt訪問看護特別管理加算対応可.Text = "対応可"
        Me.opt訪問看護特別管理加算対応可.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.lbl訪問看護特別管理体制)
        Me.Panel30.Controls.Add(Me.opt訪問看護特別管理加算対応不可)
        Me.Panel30.Controls.Add(Me.opt訪問看護特別管理加算対応可)
        Me.Panel30.Enabled = False
        Me.Panel30.Location = New System.Drawing.Point(8, 170)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(476, 48)
        Me.Panel30.TabIndex = 87
        '
        'lbl訪問リハ施設等の区分
        '
        Me.lbl訪問リハ施設等の区分.AutoSize = True
        Me.lbl訪問リハ施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl訪問リハ施設等の区分.Name = "lbl訪問リハ施設等の区分"
        Me.lbl訪問リハ施設等の区分.Text = "訪問リハ施設等の区分"
        '
        'opt訪問リハ施設等の区分1
        '
        Me.opt訪問リハ施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt訪問リハ施設等の区分1.Name = "opt訪問リハ施設等の区分1"
        Me.opt訪問リハ施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問リハ施設等の区分1.TabIndex = 88
        Me.opt訪問リハ施設等の区分1.TabStop = True
        Me.opt訪問リハ施設等の区分1.Text = "1"
        Me.opt訪問リハ施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt訪問リハ施設等の区分2
        '
        Me.opt訪問リハ施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt訪問リハ施設等の区分2.Name = "opt訪問リハ施設等の区分2"
        Me.opt訪問リハ施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt訪問リハ施設等の区分2.TabIndex = 89
        Me.opt訪問リハ施設等の区分2.TabStop = True
        Me.opt訪問リハ施設等の区分2.Text = "2"
        Me.opt訪問リハ施設等の区分2.UseVisualStyleBackColor = True
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.lbl訪問リハ施設等の区分)
        Me.Panel27.Controls.Add(Me.opt訪問リハ施設等の区分1)
        Me.Panel27.Controls.Add(Me.opt訪問リハ施設等の区分2)
        Me.Panel27.Enabled = False
        Me.Panel27.Location = New System.Drawing.Point(492, 170)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(476, 48)
        Me.Panel27.TabIndex = 90
        '
        'lbl通所介護施設等の区分
        '
        Me.lbl通所介護施設等の区分.AutoSize = True
        Me.lbl通所介護施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所介護施設等の区分.Name = "lbl通所介護施設等の区分"
        Me.lbl通所介護施設等の区分.Text = "通所介護施設等の区分"
        '
        'opt通所介護施設等の区分1
        '
        Me.opt通所介護施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt通所介護施設等の区分1.Name = "opt通所介護施設等の区分1"
        Me.opt通所介護施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護施設等の区分1.TabIndex = 91
        Me.opt通所介護施設等の区分1.TabStop = True
        Me.opt通所介護施設等の区分1.Text = "1"
        Me.opt通所介護施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt通所介護施設等の区分2
        '
        Me.opt通所介護施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt通所介護施設等の区分2.Name = "opt通所介護施設等の区分2"
        Me.opt通所介護施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護施設等の区分2.TabIndex = 92
        Me.opt通所介護施設等の区分2.TabStop = True
        Me.opt通所介護施設等の区分2.Text = "2"
        Me.opt通所介護施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt通所介護施設等の区分3
        '
        Me.opt通所介護施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt通所介護施設等の区分3.Name = "opt通所介護施設等の区分3"
        Me.opt通所介護施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護施設等の区分3.TabIndex = 93
        Me.opt通所介護施設等の区分3.TabStop = True
        Me.opt通所介護施設等の区分3.Text = "3"
        Me.opt通所介護施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt通所介護施設等の区分4
        '
        Me.opt通所介護施設等の区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt通所介護施設等の区分4.Name = "opt通所介護施設等の区分4"
        Me.opt通所介護施設等の区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護施設等の区分4.TabIndex = 94
        Me.opt通所介護施設等の区分4.TabStop = True
        Me.opt通所介護施設等の区分4.Text = "4"
        Me.opt通所介護施設等の区分4.UseVisualStyleBackColor = True
        '
        'opt通所介護施設等の区分5
        '
        Me.opt通所介護施設等の区分5.Location = New System.Drawing.Point(192, 22)
        Me.opt通所介護施設等の区分5.Name = "opt通所介護施設等の区分5"
        Me.opt通所介護施設等の区分5.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護施設等の区分5.TabIndex = 95
        Me.opt通所介護施設等の区分5.TabStop = True
        Me.opt通所介護施設等の区分5.Text = "5"
        Me.opt通所介護施設等の区分5.UseVisualStyleBackColor = True
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.lbl通所介護施設等の区分)
        Me.Panel39.Controls.Add(Me.opt通所介護施設等の区分1)
        Me.Panel39.Controls.Add(Me.opt通所介護施設等の区分2)
        Me.Panel39.Controls.Add(Me.opt通所介護施設等の区分3)
        Me.Panel39.Controls.Add(Me.opt通所介護施設等の区分4)
        Me.Panel39.Controls.Add(Me.opt通所介護施設等の区分5)
        Me.Panel39.Enabled = False
        Me.Panel39.Location = New System.Drawing.Point(8, 224)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(476, 48)
        Me.Panel39.TabIndex = 96
        '
        'lbl通所介護機能訓練指導体制
        '
        Me.lbl通所介護機能訓練指導体制.AutoSize = True
        Me.lbl通所介護機能訓練指導体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所介護機能訓練指導体制.Name = "lbl通所介護機能訓練指導体制"
        Me.lbl通所介護機能訓練指導体制.Text = "通所介護機能訓練指導体制"
        '
        'opt通所介護機能訓練指導体制無
        '
        Me.opt通所介護機能訓練指導体制無.Location = New System.Drawing.Point(12, 22)
        Me.opt通所介護機能訓練指導体制無.Name = "opt通所介護機能訓練指導体制無"
        Me.opt通所介護機能訓練指導体制無.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護機能訓練指導体制無.TabIndex = 97
        Me.opt通所介護機能訓練指導体制無.TabStop = True
        Me.opt通所介護機能訓練指導体制無.Text = "無"
        Me.opt通所介護機能訓練指導体制無.UseVisualStyleBackColor = True
        '
        'opt通所介護機能訓練指導体制有
        '
        Me.opt通所介護機能訓練指導体制有.Location = New System.Drawing.Point(57, 22)
        Me.opt通所介護機能訓練指導体制有.Name = "opt通所介護機能訓練指導体制有"
        Me.opt通所介護機能訓練指導体制有.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護機能訓練指導体制有.TabIndex = 98
        Me.opt通所介護機能訓練指導体制有.TabStop = True
        Me.opt通所介護機能訓練指導体制有.Text = "有"
        Me.opt通所介護機能訓練指導体制有.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.lbl通所介護機能訓練指導体制)
        Me.Panel37.Controls.Add(Me.opt通所介護機能訓練指導体制無)
        Me.Panel37.Controls.Add(Me.opt通所介護機能訓練指導体制有)
        Me.Panel37.Enabled = False
        Me.Panel37.Location = New System.Drawing.Point(492, 224)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(476, 48)
        Me.Panel37.TabIndex = 99
        '
        'lbl通所介護食事提供体制
        '
        Me.lbl通所介護食事提供体制.AutoSize = True
        Me.lbl通所介護食事提供体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所介護食事提供体制.Name = "lbl通所介護食事提供体制"
        Me.lbl通所介護食事提供体制.Text = "通所介護食事提供体制"
        '
        'opt通所介護食事提供体制無
        '
        Me.opt通所介護食事提供体制無.Location = New System.Drawing.Point(12, 22)
        Me.opt通所介護食事提供体制無.Name = "opt通所介護食事提供体制無"
        Me.opt通所介護食事提供体制無.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護食事提供体制無.TabIndex = 100
        Me.opt通所介護食事提供体制無.TabStop = True
        Me.opt通所介護食事提供体制無.Text = "無"
        Me.opt通所介護食事提供体制無.UseVisualStyleBackColor = True
        '
        'opt通所介護食事提供体制有
        '
        Me.opt通所介護食事提供体制有.Location = New System.Drawing.Point(57, 22)
        Me.opt通所介護食事提供体制有.Name = "opt通所介護食事提供体制有"
        Me.opt通所介護食事提供体制有.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護食事提供体制有.TabIndex = 101
        Me.opt通所介護食事提供体制有.TabStop = True
        Me.opt通所介護食事提供体制有.Text = "有"
        Me.opt通所介護食事提供体制有.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.lbl通所介護食事提供体制)
        Me.Panel35.Controls.Add(Me.opt通所介護食事提供体制無)
        Me.Panel35.Controls.Add(Me.opt通所介護食事提供体制有)
        Me.Panel35.Enabled = False
        Me.Panel35.Location = New System.Drawing.Point(8, 278)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(476, 48)
        Me.Panel35.TabIndex = 102
        '
        'lbl通所介護入浴介助体制
        '
        Me.lbl通所介護入浴介助体制.AutoSize = True
        Me.lbl通所介護入浴介助体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所介護入浴介助体制.Name = "lbl通所介護入浴介助体制"
        Me.lbl通所介護入浴介助体制.Text = "通所介護入浴介助体制"
        '
        'opt通所介護入浴介助体制無
        '
        Me.opt通所介護入浴介助体制無.Location = New System.Drawing.Point(12, 22)
        Me.opt通所介護入浴介助体制無.Name = "opt通所介護入浴介助体制無"
        Me.opt通所介護入浴介助体制無.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護入浴介助体制無.TabIndex = 103
        Me.opt通所介護入浴介助体制無.TabStop = True
        Me.opt通所介護入浴介助体制無.Text = "無"
        Me.opt通所介護入浴介助体制無.UseVisualStyleBackColor = True
        '
        'opt通所介護入浴介助体制有
        '
        Me.opt通所介護入浴介助体制有.Location = New System.Drawing.Point(57, 22)
        Me.opt通所介護入浴介助体制有.Name = "opt通所介護入浴介助体制有"
        Me.opt通所介護入浴介助体制有.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護入浴介助体制有.TabIndex = 104
        Me.opt通所介護入浴介助体制有.TabStop = True
        Me.opt通所介護入浴介助体制有.Text = "有"
        Me.opt通所介護入浴介助体制有.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.lbl通所介護入浴介助体制)
        Me.Panel33.Controls.Add(Me.opt通所介護入浴介助体制無)
        Me.Panel33.Controls.Add(Me.opt通所介護入浴介助体制有)
        Me.Panel33.Enabled = False
        Me.Panel33.Location = New System.Drawing.Point(492, 278)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(476, 48)
        Me.Panel33.TabIndex = 105
        '
        'lbl通所介護特別入浴介助体制
        '
        Me.lbl通所介護特別入浴介助体制.AutoSize = True
        Me.lbl通所介護特別入浴介助体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所介護特別入浴介助体制.Name = "lbl通所介護特別入浴介助体制"
        Me.lbl通所介護特別入浴介助体制.Text = "通所介護特別入浴介助体制"
        '
        'opt通所介護特別入浴介助体制無
        '
        Me.opt通所介護特別入浴介助体制無.Location = New System.Drawing.Point(12, 22)
        Me.opt通所介護特別入浴介助体制無.Name = "opt通所介護特別入浴介助体制無"
        Me.opt通所介護特別入浴介助体制無.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護特別入浴介助体制無.TabIndex = 106
        Me.opt通所介護特別入浴介助体制無.TabStop = True
        Me.opt通所介護特別入浴介助体制無.Text = "無"
        Me.opt通所介護特別入浴介助体制無.UseVisualStyleBackColor = True
        '
        'opt通所介護特別入浴介助体制有
        '
        Me.opt通所介護特別入浴介助体制有.Location = New System.Drawing.Point(57, 22)
        Me.opt通所介護特別入浴介助体制有.Name = "opt通所介護特別入浴介助体制有"
        Me.opt通所介護特別入浴介助体制有.Size = New System.Drawing.Size(37, 20)
        Me.opt通所介護特別入浴介助体制有.TabIndex = 107
        Me.opt通所介護特別入浴介助体制有.TabStop = True
        Me.opt通所介護特別入浴介助体制有.Text = "有"
        Me.opt通所介護特別入浴介助体制有.UseVisualStyleBackColor = True
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.lbl通所介護特別入浴介助体制)
        Me.Panel52.Controls.Add(Me.opt通所介護特別入浴介助体制無)
        Me.Panel52.Controls.Add(Me.opt通所介護特別入浴介助体制有)
        Me.Panel52.Enabled = False
        Me.Panel52.Location = New System.Drawing.Point(8, 332)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(476, 48)
        Me.Panel52.TabIndex = 108
        '
        'lbl通所介護送迎体制
        '
        Me.lbl通所介護送迎体制.AutoSize = True
        Me.lbl通所介護送迎体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所介護送迎体制.Name = "lbl通所介護送迎体制"
        Me.lbl通所介護送迎体制.Text = "通所介護送迎体制"
        '
        'opt通所介護送迎体制対応不可
        '
        Me.opt通所介護送迎体制対応不可.Location = New System.Drawing.Point(12, 22)
        Me.opt通所介護送迎体制対応不可.Name = "opt通所介護送迎体制対応不可"
        Me.opt通所介護送迎体制対応不可.Size = New System.Drawing.Size(76, 20)
        Me.opt通所介護送迎体制対応不可.TabIndex = 109
        Me.opt通所介護送迎体制対応不可.TabStop = True
        Me.opt通所介護送迎体制対応不可.Text = "対応不可"
        Me.opt通所介護送迎体制対応不可.UseVisualStyleBackColor = True
        '
        'opt通所介護送迎体制対応可
        '
        Me.opt通所介護送迎体制対応可.Location = New System.Drawing.Point(96, 22)
        Me.opt通所介護送迎体制対応可.Name = "opt通所介護送迎体制対応可"
        Me.opt通所介護送迎体制対応可.Size = New System.Drawing.Size(63, 20)
        Me.opt通所介護送迎体制対応可.TabIndex = 110
        Me.opt通所介護送迎体制対応可.TabStop = True
        Me.opt通所介護送迎体制対応可.Text = "対応可"
        Me.opt通所介護送迎体制対応可.UseVisualStyleBackColor = True
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.lbl通所介護送迎体制)
        Me.Panel54.Controls.Add(Me.opt通所介護送迎体制対応不可)
        Me.Panel54.Controls.Add(Me.opt通所介護送迎体制対応可)
        Me.Panel54.Enabled = False
        Me.Panel54.Location = New System.Drawing.Point(492, 332)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(476, 48)
        Me.Panel54.TabIndex = 111
        '
        'lbl通所リハ施設等の区分
        '
        Me.lbl通所リハ施設等の区分.AutoSize = True
        Me.lbl通所リハ施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所リハ施設等の区分.Name = "lbl通所リハ施設等の区分"
        Me.lbl通所リハ施設等の区分.Text = "通所リハ施設等の区分"
        '
        'opt通所リハ施設等の区分1
        '
        Me.opt通所リハ施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt通所リハ施設等の区分1.Name = "opt通所リハ施設等の区分1"
        Me.opt通所リハ施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ施設等の区分1.TabIndex = 112
        Me.opt通所リハ施設等の区分1.TabStop = True
        Me.opt通所リハ施設等の区分1.Text = "1"
        Me.opt通所リハ施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt通所リハ施設等の区分2
        '
        Me.opt通所リハ施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt通所リハ施設等の区分2.Name = "opt通所リハ施設等の区分2"
        Me.opt通所リハ施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ施設等の区分2.TabIndex = 113
        Me.opt通所リハ施設等の区分2.TabStop = True
        Me.opt通所リハ施設等の区分2.Text = "2"
        Me.opt通所リハ施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt通所リハ施設等の区分3
        '
        Me.opt通所リハ施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt通所リハ施設等の区分3.Name = "opt通所リハ施設等の区分3"
        Me.opt通所リハ施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ施設等の区分3.TabIndex = 114
        Me.opt通所リハ施設等の区分3.TabStop = True
        Me.opt通所リハ施設等の区分3.Text = "3"
        Me.opt通所リハ施設等の区分3.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.lbl通所リハ施設等の区分)
        Me.Panel49.Controls.Add(Me.opt通所リハ施設等の区分1)
        Me.Panel49.Controls.Add(Me.opt通所リハ施設等の区分2)
        Me.Panel49.Controls.Add(Me.opt通所リハ施設等の区分3)
        Me.Panel49.Enabled = False
        Me.Panel49.Location = New System.Drawing.Point(8, 386)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(476, 48)
        Me.Panel49.TabIndex = 115
        '
        'lbl通所リハ食事提供体制
        '
        Me.lbl通所リハ食事提供体制.AutoSize = True
        Me.lbl通所リハ食事提供体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所リハ食事提供体制.Name = "lbl通所リハ食事提供体制"
        Me.lbl通所リハ食事提供体制.Text = "通所リハ食事提供体制"
        '
        'opt通所リハ食事提供体制無
        '
        Me.opt通所リハ食事提供体制無.Location = New System.Drawing.Point(12, 22)
        Me.opt通所リハ食事提供体制無.Name = "opt通所リハ食事提供体制無"
        Me.opt通所リハ食事提供体制無.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ食事提供体制無.TabIndex = 116
        Me.opt通所リハ食事提供体制無.TabStop = True
        Me.opt通所リハ食事提供体制無.Text = "無"
        Me.opt通所リハ食事提供体制無.UseVisualStyleBackColor = True
        '
        'opt通所リハ食事提供体制有
        '
        Me.opt通所リハ食事提供体制有.Location = New System.Drawing.Point(57, 22)
        Me.opt通所リハ食事提供体制有.Name = "opt通所リハ食事提供体制有"
        Me.opt通所リハ食事提供体制有.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ食事提供体制有.TabIndex = 117
        Me.opt通所リハ食事提供体制有.TabStop = True
        Me.opt通所リハ食事提供体制有.Text = "有"
        Me.opt通所リハ食事提供体制有.UseVisualStyleBackColor = True
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.lbl通所リハ食事提供体制)
        Me.Panel47.Controls.Add(Me.opt通所リハ食事提供体制無)
        Me.Panel47.Controls.Add(Me.opt通所リハ食事提供体制有)
        Me.Panel47.Enabled = False
        Me.Panel47.Location = New System.Drawing.Point(492, 386)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(476, 48)
        Me.Panel47.TabIndex = 118
        '
        'lbl通所リハ入浴介助体制
        '
        Me.lbl通所リハ入浴介助体制.AutoSize = True
        Me.lbl通所リハ入浴介助体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所リハ入浴介助体制.Name = "lbl通所リハ入浴介助体制"
        Me.lbl通所リハ入浴介助体制.Text = "通所リハ入浴介助体制"
        '
        'opt通所リハ入浴介助体制無
        '
        Me.opt通所リハ入浴介助体制無.Location = New System.Drawing.Point(12, 22)
        Me.opt通所リハ入浴介助体制無.Name = "opt通所リハ入浴介助体制無"
        Me.opt通所リハ入浴介助体制無.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ入浴介助体制無.TabIndex = 119
        Me.opt通所リハ入浴介助体制無.TabStop = True
        Me.opt通所リハ入浴介助体制無.Text = "無"
        Me.opt通所リハ入浴介助体制無.UseVisualStyleBackColor = True
        '
        'opt通所リハ入浴介助体制有
        '
        Me.opt通所リハ入浴介助体制有.Location = New System.Drawing.Point(57, 22)
        Me.opt通所リハ入浴介助体制有.Name = "opt通所リハ入浴介助体制有"
        Me.opt通所リハ入浴介助体制有.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ入浴介助体制有.TabIndex = 120
        Me.opt通所リハ入浴介助体制有.TabStop = True
        Me.opt通所リハ入浴介助体制有.Text = "有"
        Me.opt通所リハ入浴介助体制有.UseVisualStyleBackColor = True
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.lbl通所リハ入浴介助体制)
        Me.Panel45.Controls.Add(Me.opt通所リハ入浴介助体制無)
        Me.Panel45.Controls.Add(Me.opt通所リハ入浴介助体制有)
        Me.Panel45.Enabled = False
        Me.Panel45.Location = New System.Drawing.Point(8, 440)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(476, 48)
        Me.Panel45.TabIndex = 121
        '
        'lbl通所リハ特別入浴介助体制
        '
        Me.lbl通所リハ特別入浴介助体制.AutoSize = True
        Me.lbl通所リハ特別入浴介助体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所リハ特別入浴介助体制.Name = "lbl通所リハ特別入浴介助体制"
        Me.lbl通所リハ特別入浴介助体制.Text = "通所リハ特別入浴介助体制"
        '
        'opt通所リハ特別入浴介助体制無
        '
        Me.opt通所リハ特別入浴介助体制無.Location = New System.Drawing.Point(12, 22)
        Me.opt通所リハ特別入浴介助体制無.Name = "opt通所リハ特別入浴介助体制無"
        Me.opt通所リハ特別入浴介助体制無.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ特別入浴介助体制無.TabIndex = 122
        Me.opt通所リハ特別入浴介助体制無.TabStop = True
        Me.opt通所リハ特別入浴介助体制無.Text = "無"
        Me.opt通所リハ特別入浴介助体制無.UseVisualStyleBackColor = True
        '
        'opt通所リハ特別入浴介助体制有
        '
        Me.opt通所リハ特別入浴介助体制有.Location = New System.Drawing.Point(57, 22)
        Me.opt通所リハ特別入浴介助体制有.Name = "opt通所リハ特別入浴介助体制有"
        Me.opt通所リハ特別入浴介助体制有.Size = New System.Drawing.Size(37, 20)
        Me.opt通所リハ特別入浴介助体制有.TabIndex = 123
        Me.opt通所リハ特別入浴介助体制有.TabStop = True
        Me.opt通所リハ特別入浴介助体制有.Text = "有"
        Me.opt通所リハ特別入浴介助体制有.UseVisualStyleBackColor = True
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.lbl通所リハ特別入浴介助体制)
        Me.Panel43.Controls.Add(Me.opt通所リハ特別入浴介助体制無)
        Me.Panel43.Controls.Add(Me.opt通所リハ特別入浴介助体制有)
        Me.Panel43.Enabled = False
        Me.Panel43.Location = New System.Drawing.Point(492, 440)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(476, 48)
        Me.Panel43.TabIndex = 124
        '
        'lbl通所リハ送迎体制
        '
        Me.lbl通所リハ送迎体制.AutoSize = True
        Me.lbl通所リハ送迎体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl通所リハ送迎体制.Name = "lbl通所リハ送迎体制"
        Me.lbl通所リハ送迎体制.Text = "通所リハ送迎体制"
        '
        'opt通所リハ送迎体制対応不可
        '
        Me.opt通所リハ送迎体制対応不可.Location = New System.Drawing.Point(12, 22)
        Me.opt通所リハ送迎体制対応不可.Name = "opt通所リハ送迎体制対応不可"
        Me.opt通所リハ送迎体制対応不可.Size = New System.Drawing.Size(76, 20)
        Me.opt通所リハ送迎体制対応不可.TabIndex = 125
        Me.opt通所リハ送迎体制対応不可.TabStop = True
        Me.opt通所リハ送迎体制対応不可.Text = "対応不可"
        Me.opt通所リハ送迎体制対応不可.UseVisualStyleBackColor = True
        '
        'opt通所リハ送迎体制対応可
        '
        Me.opt通所リハ送迎体制対応可.Location = New System.Drawing.Point(96, 22)
        Me.opt通所リハ送迎体制対応可.Name = "opt通所リハ送迎体制対応可"
        Me.opt通所リハ送迎体制対応可.Size = New System.Drawing.Size(63, 20)
        Me.opt通所リハ送迎体制対応可.TabIndex = 126
        Me.opt通所リハ送迎体制対応可.TabStop = True
        Me.opt通所リハ送迎体制対応可.Text = "対応可"
        Me.opt通所リハ送迎体制対応可.UseVisualStyleBackColor = True
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.lbl通所リハ送迎体制)
        Me.Panel56.Controls.Add(Me.opt通所リハ送迎体制対応不可)
        Me.Panel56.Controls.Add(Me.opt通所リハ送迎体制対応可)
        Me.Panel56.Enabled = False
        Me.Panel56.Location = New System.Drawing.Point(8, 494)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(476, 48)
        Me.Panel56.TabIndex = 127
        '
        'lbl福祉用具貸与特別地域加算
        '
        Me.lbl福祉用具貸与特別地域加算.AutoSize = True
        Me.lbl福祉用具貸与特別地域加算.Location = New System.Drawing.Point(4, 4)
        Me.lbl福祉用具貸与特別地域加算.Name = "lbl福祉用具貸与特別地域加算"
        Me.lbl福祉用具貸与特別地域加算.Text = "福祉用具貸与特別地域加算"
        '
        'opt福祉用具貸与特別地域加算無
        '
        Me.opt福祉用具貸与特別地域加算無.Location = New System.Drawing.Point(12, 22)
        Me.opt福祉用具貸与特別地域加算無.Name = "opt福祉用具貸与特別地域加算無"
        Me.opt福祉用具貸与特別地域加算無.Size = New System.Drawing.Size(37, 20)
        Me.opt福祉用具貸与特別地域加算無.TabIndex = 128
        Me.opt福祉用具貸与特別地域加算無.TabStop = True
        Me.opt福祉用具貸与特別地域加算無.Text = "無"
        Me.opt福祉用具貸与特別地域加算無.UseVisualStyleBackColor = True
        '
        'opt福祉用具貸与特別地域加算有
        '
        Me.opt福祉用具貸与特別地域加算有.Location = New System.Drawing.Point(57, 22)
        Me.opt福祉用具貸与特別地域加算有.Name = "opt福祉用具貸与特別地域加算有"
        Me.opt福祉用具貸与特別地域加算有.Size = New System.Drawing.Size(37, 20)
        Me.opt福祉用具貸与特別地域加算有.TabIndex = 129
        Me.opt福祉用具貸与特別地域加算有.TabStop = True
        Me.opt福祉用具貸与特別地域加算有.Text = "有"
        Me.opt福祉用具貸与特別地域加算有.UseVisualStyleBackColor = True
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.lbl福祉用具貸与特別地域加算)
        Me.Panel59.Controls.Add(Me.opt福祉用具貸与特別地域加算無)
        Me.Panel59.Controls.Add(Me.opt福祉用具貸与特別地域加算有)
        Me.Panel59.Enabled = False
        Me.Panel59.Location = New System.Drawing.Point(492, 494)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(476, 48)
        Me.Panel59.TabIndex = 130
        '
        'lbl短期入所生活介護施設等の区分
        '
        Me.lbl短期入所生活介護施設等の区分.AutoSize = True
        Me.lbl短期入所生活介護施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所生活介護施設等の区分.Name = "lbl短期入所生活介護施設等の区分"
        Me.lbl短期入所生活介護施設等の区分.Text = "短期入所生活介護施設等の区分"
        '
        'opt短期入所生活介護施設等の区分1
        '
        Me.opt短期入所生活介護施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所生活介護施設等の区分1.Name = "opt短期入所生活介護施設等の区分1"
        Me.opt短期入所生活介護施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活介護施設等の区分1.TabIndex = 131
        Me.opt短期入所生活介護施設等の区分1.TabStop = True
        Me.opt短期入所生活介護施設等の区分1.Text = "1"
        Me.opt短期入所生活介護施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt短期入所生活介護施設等の区分2
        '
        Me.opt短期入所生活介護施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所生活介護施設等の区分2.Name = "opt短期入所生活介護施設等の区分2"
        Me.opt短期入所生活介護施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活介護施設等の区分2.TabIndex = 132
        Me.opt短期入所生活介護施設等の区分2.TabStop = True
        Me.opt短期入所生活介護施設等の区分2.Text = "2"
        Me.opt短期入所生活介護施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt短期入所生活介護施設等の区分3
        '
        Me.opt短期入所生活介護施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt短期入所生活介護施設等の区分3.Name = "opt短期入所生活介護施設等の区分3"
        Me.opt短期入所生活介護施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活介護施設等の区分3.TabIndex = 133
        Me.opt短期入所生活介護施設等の区分3.TabStop = True
        Me.opt短期入所生活介護施設等の区分3.Text = "3"
        Me.opt短期入所生活介護施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt短期入所生活介護施設等の区分4
        '
        Me.opt短期入所生活介護施設等の区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt短期入所生活介護施設等の区分4.Name = "opt短期入所生活介護施設等の区分4"
        Me.opt短期入所生活介護施設等の区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活介護施設等の区分4.TabIndex = 134
        Me.opt短期入所生活介護施設等の区分4.TabStop = True
        Me.opt短期入所生活介護施設等の区分4.Text = "4"
        Me.opt短期入所生活介護施設等の区分4.UseVisualStyleBackColor = True
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.lbl短期入所生活介護施設等の区分)
        Me.Panel72.Controls.Add(Me.opt短期入所生活介護施設等の区分1)
        Me.Panel72.Controls.Add(Me.opt短期入所生活介護施設等の区分2)
        Me.Panel72.Controls.Add(Me.opt短期入所生活介護施設等の区分3)
        Me.Panel72.Controls.Add(Me.opt短期入所生活介護施設等の区分4)
        Me.Panel72.Enabled = False
        Me.Panel72.Location = New System.Drawing.Point(8, 8)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(476, 48)
        Me.Panel72.TabIndex = 135
        '
        'lbl短期入所生活介護人員配置区分
        '
        Me.lbl短期入所生活介護人員配置区分.AutoSize = True
        Me.lbl短期入所生活介護人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所生活介護人員配置区分.Name = "lbl短期入所生活介護人員配置区分"
        Me.lbl短期入所生活介護人員配置区分.Text = "短期入所生活介護人員配置区分"
        '
        'opt短期入所生活介護人員配置区分1
        '
        Me.opt短期入所生活介護人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所生活介護人員配置区分1.Name = "opt短期入所生活介護人員配置区分1"
        Me.opt短期入所生活介護人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活介護人員配置区分1.TabIndex = 136
        Me.opt短期入所生活介護人員配置区分1.TabStop = True
        Me.opt短期入所生活介護人員配置区分1.Text = "1"
        Me.opt短期入所生活介護人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt短期入所生活介護人員配置区分2
        '
        Me.opt短期入所生活介護人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所生活介護人員配置区分2.Name = "opt短期入所生活介護人員配置区分2"
        Me.opt短期入所生活介護人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活介護人員配置区分2.TabIndex = 137
        Me.opt短期入所生活介護人員配置区分2.TabStop = True
        Me.opt短期入所生活介護人員配置区分2.Text = "2"
        Me.opt短期入所生活介護人員配置区分2.UseVisualStyleBackColor = True
        '
        'opt短期入所生活介護人員配置区分3
        '
        Me.opt短期入所生活介護人員配置区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt短期入所生活介護人員配置区分3.Name = "opt短期入所生活介護人員配置区分3"
        Me.opt短期入所生活介護人員配置区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活介護人員配置区分3.TabIndex = 138
        Me.opt短期入所生活介護人員配置区分3.TabStop = True
        Me.opt短期入所生活介護人員配置区分3.Text = "3"
        Me.opt短期入所生活介護人員配置区分3.UseVisualStyleBackColor = True
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.lbl短期入所生活介護人員配置区分)
        Me.Panel70.Controls.Add(Me.opt短期入所生活介護人員配置区分1)
        Me.Panel70.Controls.Add(Me.opt短期入所生活介護人員配置区分2)
        Me.Panel70.Controls.Add(Me.opt短期入所生活介護人員配置区分3)
        Me.Panel70.Enabled = False
        Me.Panel70.Location = New System.Drawing.Point(492, 8)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(476, 48)
        Me.Panel70.TabIndex = 139
        '
        'lbl短期入所生活介護機能訓練指導体制
        '
        Me.lbl短期入所生活介護機能訓練指導体制.AutoSize = True
        Me.lbl短期入所生活介護機能訓練指導体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所生活介護機能訓練指導体制.Name = "lbl短期入所生活介護機能訓練指導体制"
        Me.lbl短期入所生活介護機能訓練指導体制.Text = "短期入所生活介護機能訓練指導体制"
        '
        'opt短期入所生活機能訓練指導体制1
        '
        Me.opt短期入所生活機能訓練指導体制1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所生活機能訓練指導体制1.Name = "opt短期入所生活機能訓練指導体制1"
        Me.opt短期入所生活機能訓練指導体制1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活機能訓練指導体制1.TabIndex = 140
        Me.opt短期入所生活機能訓練指導体制1.TabStop = True
        Me.opt短期入所生活機能訓練指導体制1.Text = "1"
        Me.opt短期入所生活機能訓練指導体制1.UseVisualStyleBackColor = True
        '
        'opt短期入所生活機能訓練指導体制2
        '
        Me.opt短期入所生活機能訓練指導体制2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所生活機能訓練指導体制2.Name = "opt短期入所生活機能訓練指導体制2"
        Me.opt短期入所生活機能訓練指導体制2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活機能訓練指導体制2.TabIndex = 141
        Me.opt短期入所生活機能訓練指導体制2.TabStop = True
        Me.opt短期入所生活機能訓練指導体制2.Text = "2"
        Me.opt短期入所生活機能訓練指導体制2.UseVisualStyleBackColor = True
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.lbl短期入所生活介護機能訓練指導体制)
        Me.Panel68.Controls.Add(Me.opt短期入所生活機能訓練指導体制1)
        Me.Panel68.Controls.Add(Me.opt短期入所生活機能訓練指導体制2)
        Me.Panel68.Enabled = False
        Me.Panel68.Location = New System.Drawing.Point(8, 62)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(476, 48)
        Me.Panel68.TabIndex = 142
        '
        'lbl短期入所生活介護夜間勤務条件基準
        '
        Me.lbl短期入所生活介護夜間勤務条件基準.AutoSize = True
        Me.lbl短期入所生活介護夜間勤務条件基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所生活介護夜間勤務条件基準.Name = "lbl短期入所生活介護夜間勤務条件基準"
        Me.lbl短期入所生活介護夜間勤務条件基準.Text = "短期入所生活介護夜間勤務条件基準"
        '
        'opt短期入所生活夜間勤務条件基準1
        '
        Me.opt短期入所生活夜間勤務条件基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所生活夜間勤務条件基準1.Name = "opt短期入所生活夜間勤務条件基準1"
        Me.opt短期入所生活夜間勤務条件基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活夜間勤務条件基準1.TabIndex = 143
        Me.opt短期入所生活夜間勤務条件基準1.TabStop = True
        Me.opt短期入所生活夜間勤務条件基準1.Text = "1"
        Me.opt短期入所生活夜間勤務条件基準1.UseVisualStyleBackColor = True
        '
        'opt短期入所生活夜間勤務条件基準2
        '
        Me.opt短期入所生活夜間勤務条件基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所生活夜間勤務条件基準2.Name = "opt短期入所生活夜間勤務条件基準2"
        Me.opt短期入所生活夜間勤務条件基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所生活夜間勤務条件基準2.TabIndex = 144
        Me.opt短期入所生活夜間勤務条件基準2.TabStop = True
        Me.opt短期入所生活夜間勤務条件基準2.Text = "2"
        Me.opt短期入所生活夜間勤務条件基準2.UseVisualStyleBackColor = True
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.lbl短期入所生活介護夜間勤務条件基準)
        Me.Panel63.Controls.Add(Me.opt短期入所生活夜間勤務条件基準1)
        Me.Panel63.Controls.Add(Me.opt短期入所生活夜間勤務条件基準2)
        Me.Panel63.Enabled = False
        Me.Panel63.Location = New System.Drawing.Point(492, 62)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(476, 48)
        Me.Panel63.TabIndex = 145
        '
        'lbl短期入所生活介護送迎体制
        '
        Me.lbl短期入所生活介護送迎体制.AutoSize = True
        Me.lbl短期入所生活介護送迎体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所生活介護送迎体制.Name = "lbl短期入所生活介護送迎体制"
        Me.lbl短期入所生活介護送迎体制.Text = "短期入所生活介護送迎体制"
        '
        'opt短期入所生活介護送迎体制対応不可
        '
        Me.opt短期入所生活介護送迎体制対応不可.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所生活介護送迎体制対応不可.Name = "opt短期入所生活介護送迎体制対応不可"
        Me.opt短期入所生活介護送迎体制対応不可.Size = New System.Drawing.Size(76, 20)
        Me.opt短期入所生活介護送迎体制対応不可.TabIndex = 146
        Me.opt短期入所生活介護送迎体制対応不可.TabStop = True
        Me.opt短期入所生活介護送迎体制対応不可.Text = "対応不可"
        Me.opt短期入所生活介護送迎体制対応不可.UseVisualStyleBackColor = True
        '
        'opt短期入所生活介護送迎体制対応可
        '
        Me.opt短期入所生活介護送迎体制対応可.Location = New System.Drawing.Point(96, 22)
        Me.opt短期入所生活介護送迎体制対応可.Name = "opt短期入所生活介護送迎体制対応可"
        Me.opt短期入所生活介護送迎体制対応可.Size = New System.Drawing.Size(63, 20)
        Me.opt短期入所生活介護送迎体制対応可.TabIndex = 147
        Me.opt短期入所生活介護送迎体制対応可.TabStop = True
        Me.opt短期入所生活介護送迎体制対応可.Text = "対応可"
        Me.opt短期入所生活介護送迎体制対応可.UseVisualStyleBackColor = True
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.lbl短期入所生活介護送迎体制)
        Me.Panel66.Controls.Add(Me.opt短期入所生活介護送迎体制対応不可)
        Me.Panel66.Controls.Add(Me.opt短期入所生活介護送迎体制対応可)
        Me.Panel66.Enabled = False
        Me.Panel66.Location = New System.Drawing.Point(8, 116)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(476, 48)
        Me.Panel66.TabIndex = 148
        '
        'lbl短期入所療養介護老健施設等の区分
        '
        Me.lbl短期入所療養介護老健施設等の区分.AutoSize = True
        Me.lbl短期入所療養介護老健施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護老健施設等の区分.Name = "lbl短期入所療養介護老健施設等の区分"
        Me.lbl短期入所療養介護老健施設等の区分.Text = "短期入所療養介護老健施設等の区分"
        '
        'opt短期入所療養老健施設等の区分1
        '
        Me.opt短期入所療養老健施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所療養老健施設等の区分1.Name = "opt短期入所療養老健施設等の区分1"
        Me.opt短期入所療養老健施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健施設等の区分1.TabIndex = 149
        Me.opt短期入所療養老健施設等の区分1.TabStop = True
        Me.opt短期入所療養老健施設等の区分1.Text = "1"
        Me.opt短期入所療養老健施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健施設等の区分2
        '
        Me.opt短期入所療養老健施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所療養老健施設等の区分2.Name = "opt短期入所療養老健施設等の区分2"
        Me.opt短期入所療養老健施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健施設等の区分2.TabIndex = 150
        Me.opt短期入所療養老健施設等の区分2.TabStop = True
        Me.opt短期入所療養老健施設等の区分2.Text = "2"
        Me.opt短期入所療養老健施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健施設等の区分3
        '
        Me.opt短期入所療養老健施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt短期入所療養老健施設等の区分3.Name = "opt短期入所療養老健施設等の区分3"
        Me.opt短期入所療養老健施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健施設等の区分3.TabIndex = 151
        Me.opt短期入所療養老健施設等の区分3.TabStop = True
        Me.opt短期入所療養老健施設等の区分3.Text = "3"
        Me.opt短期入所療養老健施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健施設等の区分4
        '
        Me.opt短期入所療養老健施設等の区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt短期入所療養老健施設等の区分4.Name = "opt短期入所療養老健施設等の区分4"
        Me.opt短期入所療養老健施設等の区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健施設等の区分4.TabIndex = 152
        Me.opt短期入所療養老健施設等の区分4.TabStop = True
        Me.opt短期入所療養老健施設等の区分4.Text = "4"
        Me.opt短期入所療養老健施設等の区分4.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健施設等の区分5
        '
        Me.opt短期入所療養老健施設等の区分5.Location = New System.Drawing.Point(192, 22)
        Me.opt短期入所療養老健施設等の区分5.Name = "opt短期入所療養老健施設等の区分5"
        Me.opt短期入所療養老健施設等の区分5.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健施設等の区分5.TabIndex = 153
        Me.opt短期入所療養老健施設等の区分5.TabStop = True
        Me.opt短期入所療養老健施設等の区分5.Text = "5"
        Me.opt短期入所療養老健施設等の区分5.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健施設等の区分6
        '
        Me.opt短期入所療養老健施設等の区分6.Location = New System.Drawing.Point(237, 22)
        Me.opt短期入所療養老健施設等の区分6.Name = "opt短期入所療養老健施設等の区分6"
        Me.opt短期入所療養老健施設等の区分6.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健施設等の区分6.TabIndex = 154
        Me.opt短期入所療養老健施設等の区分6.TabStop = True
        Me.opt短期入所療養老健施設等の区分6.Text = "6"
        Me.opt短期入所療養老健施設等の区分6.UseVisualStyleBackColor = True
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.lbl短期入所療養介護老健施設等の区分)
        Me.Panel87.Controls.Add(Me.opt短期入所療養老健施設等の区分1)
        Me.Panel87.Controls.Add(Me.opt短期入所療養老健施設等の区分2)
        Me.Panel87.Controls.Add(Me.opt短期入所療養老健施設等の区分3)
        Me.Panel87.Controls.Add(Me.opt短期入所療養老健施設等の区分4)
        Me.Panel87.Controls.Add(Me.opt短期入所療養老健施設等の区分5)
        Me.Panel87.Controls.Add(Me.opt短期入所療養老健施設等の区分6)
        Me.Panel87.Enabled = False
        Me.Panel87.Location = New System.Drawing.Point(492, 116)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(476, 48)
        Me.Panel87.TabIndex = 155
        '
        'lbl短期入所療養介護老健人員配置区分
        '
        Me.lbl短期入所療養介護老健人員配置区分.AutoSize = True
        Me.lbl短期入所療養介護老健人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護老健人員配置区分.Name = "lbl短期入所療養介護老健人員配置区分"
        Me.lbl短期入所療養介護老健人員配置区分.Text = "短期入所療養介護老健人員配置区分"
        '
        'opt短期入所療養老健人員配置区分1
        '
        Me.opt短期入所療養老健人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所療養老健人員配置区分1.Name = "opt短期入所療養老健人員配置区分1"
        Me.opt短期入所療養老健人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健人員配置区分1.TabIndex = 156
        Me.opt短期入所療養老健人員配置区分1.TabStop = True
        Me.opt短期入所療養老健人員配置区分1.Text = "1"
        Me.opt短期入所療養老健人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健人員配置区分2
        '
        Me.opt短期入所療養老健人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所療養老健人員配置区分2.Name = "opt短期入所療養老健人員配置区分2"
        Me.opt短期入所療養老健人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健人員配置区分2.TabIndex = 157
        Me.opt短期入所療養老健人員配置区分2.TabStop = True
        Me.opt短期入所療養老健人員配置区分2.Text = "2"
        Me.opt短期入所療養老健人員配置区分2.UseVisualStyleBackColor = True
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.lbl短期入所療養介護老健人員配置区分)
        Me.Panel85.Controls.Add(Me.opt短期入所療養老健人員配置区分1)
        Me.Panel85.Controls.Add(Me.opt短期入所療養老健人員配置区分2)
        Me.Panel85.Enabled = False
        Me.Panel85.Location = New System.Drawing.Point(8, 170)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(476, 48)
        Me.Panel85.TabIndex = 158
        '
        'lbl短期入所療養介護老健リハビリ加算状況体制
        '
        Me.lbl短期入所療養介護老健リハビリ加算状況体制.AutoSize = True
        Me.lbl短期入所療養介護老健リハビリ加算状況体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護老健リハビリ加算状況体制.Name = "lbl短期入所療養介護老健リハビリ加算状況体制"
        Me.lbl短期入所療養介護老健リハビリ加算状況体制.Text = "短期入所療養介護老健リハビリ加算状況体制"
        '
        'opt短期入所療養老健リハビリ体制1
        '
        Me.opt短期入所療養老健リハビリ体制1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所療養老健リハビリ体制1.Name = "opt短期入所療養老健リハビリ体制1"
        Me.opt短期入所療養老健リハビリ体制1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健リハビリ体制1.TabIndex = 159
        Me.opt短期入所療養老健リハビリ体制1.TabStop = True
        Me.opt短期入所療養老健リハビリ体制1.Text = "1"
        Me.opt短期入所療養老健リハビリ体制1.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健リハビリ体制2
        '
        Me.opt短期入所療養老健リハビリ体制2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所療養老健リハビリ体制2.Name = "opt短期入所療養老健リハビリ体制2"
        Me.opt短期入所療養老健リハビリ体制2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健リハビリ体制2.TabIndex = 160
        Me.opt短期入所療養老健リハビリ体制2.TabStop = True
        Me.opt短期入所療養老健リハビリ体制2.Text = "2"
        Me.opt短期入所療養老健リハビリ体制2.UseVisualStyleBackColor = True
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.lbl短期入所療養介護老健リハビリ加算状況体制)
        Me.Panel83.Controls.Add(Me.opt短期入所療養老健リハビリ体制1)
        Me.Panel83.Controls.Add(Me.opt短期入所療養老健リハビリ体制2)
        Me.Panel83.Enabled = False
        Me.Panel83.Location = New System.Drawing.Point(492, 170)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(476, 48)
        Me.Panel83.TabIndex = 161
        '
        'lbl短期入所療養介護老健痴呆専門棟
        '
        Me.lbl短期入所療養介護老健痴呆専門棟.AutoSize = True
        Me.lbl短期入所療養介護老健痴呆専門棟.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護老健痴呆専門棟.Name = "lbl短期入所療養介護老健痴呆専門棟"
        Me.lbl短期入所療養介護老健痴呆専門棟.Text = "短期入所療養介護老健痴呆専門棟"
        '
        'opt短期入所療養老健認知症専門棟無
        '
        Me.opt短期入所療養老健認知症専門棟無.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所療養老健認知症専門棟無.Name = "opt短期入所療養老健認知症専門棟無"
        Me.opt短期入所療養老健認知症専門棟無.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健認知症専門棟無.TabIndex = 162
        Me.opt短期入所療養老健認知症専門棟無.TabStop = True
        Me.opt短期入所療養老健認知症専門棟無.Text = "無"
        Me.opt短期入所療養老健認知症専門棟無.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健認知症専門棟有
        '
        Me.opt短期入所療養老健認知症専門棟有.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所療養老健認知症専門棟有.Name = "opt短期入所療養老健認知症専門棟有"
        Me.opt短期入所療養老健認知症専門棟有.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健認知症専門棟有.TabIndex = 163
        Me.opt短期入所療養老健認知症専門棟有.TabStop = True
        Me.opt短期入所療養老健認知症専門棟有.Text = "有"
        Me.opt短期入所療養老健認知症専門棟有.UseVisualStyleBackColor = True
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.lbl短期入所療養介護老健痴呆専門棟)
        Me.Panel78.Controls.Add(Me.opt短期入所療養老健認知症専門棟無)
        Me.Panel78.Controls.Add(Me.opt短期入所療養老健認知症専門棟有)
        Me.Panel78.Enabled = False
        Me.Panel78.Location = New System.Drawing.Point(8, 224)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(476, 48)
        Me.Panel78.TabIndex = 164
        '
        'lbl短期入所療養介護老健送迎体制
        '
        Me.lbl短期入所療養介護老健送迎体制.AutoSize = True
        Me.lbl短期入所療養介護老健送迎体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護老健送迎体制.Name = "lbl短期入所療養介護老健送迎体制"
        Me.lbl短期入所療養介護老健送迎体制.Text = "短期入所療養介護老健送迎体制"
        '
        'opt短期入所療養老健送迎体制不可
        '
        Me.opt短期入所療養老健送迎体制不可.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所療養老健送迎体制不可.Name = "opt短期入所療養老健送迎体制不可"
        Me.opt短期入所療養老健送迎体制不可.Size = New System.Drawing.Size(50, 20)
        Me.opt短期入所療養老健送迎体制不可.TabIndex = 165
        Me.opt短期入所療養老健送迎体制不可.TabStop = True
        Me.opt短期入所療養老健送迎体制不可.Text = "不可"
        Me.opt短期入所療養老健送迎体制不可.UseVisualStyleBackColor = True
        '
        'opt短期入所療養老健送迎体制可
        '
        Me.opt短期入所療養老健送迎体制可.Location = New System.Drawing.Point(70, 22)
        Me.opt短期入所療養老健送迎体制可.Name = "opt短期入所療養老健送迎体制可"
        Me.opt短期入所療養老健送迎体制可.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養老健送迎体制可.TabIndex = 166
        Me.opt短期入所療養老健送迎体制可.TabStop = True
        Me.opt短期入所療養老健送迎体制可.Text = "可"
        Me.opt短期入所療養老健送迎体制可.UseVisualStyleBackColor = True
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.lbl短期入所療養介護老健送迎体制)
        Me.Panel81.Controls.Add(Me.opt短期入所療養老健送迎体制不可)
        Me.Panel81.Controls.Add(Me.opt短期入所療養老健送迎体制可)
        Me.Panel81.Enabled = False
        Me.Panel81.Location = New System.Drawing.Point(492, 224)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(476, 48)
        Me.Panel81.TabIndex = 167
        '
        'lbl短期入所療養介護診療所等施設等の区分
        '
        Me.lbl短期入所療養介護診療所等施設等の区分.AutoSize = True
        Me.lbl短期入所療養介護診療所等施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護診療所等施設等の区分.Name = "lbl短期入所療養介護診療所等施設等の区分"
        Me.lbl短期入所療養介護診療所等施設等の区分.Text = "短期入所療養介護診療所等施設等の区分"
        '
        'opt短期入所療養病院施設等区分1
        '
        Me.opt短期入所療養病院施設等区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所療養病院施設等区分1.Name = "opt短期入所療養病院施設等区分1"
        Me.opt短期入所療養病院施設等区分1.Size = New System.Drawing.Size(115, 20)
        Me.opt短期入所療養病院施設等区分1.TabIndex = 168
        Me.opt短期入所療養病院施設等区分1.TabStop = True
        Me.opt短期入所療養病院施設等区分1.Text = "1 病院療養型"
        Me.opt短期入所療養病院施設等区分1.UseVisualStyleBackColor = True
        '
        'opt短期入所療養病院施設等区分2
        '
        Me.opt短期入所療養病院施設等区分2.Location = New System.Drawing.Point(135, 22)
        Me.opt短期入所療養病院施設等区分2.Name = "opt短期入所療養病院施設等区分2"
        Me.opt短期入所療養病院施設等区分2.Size = New System.Drawing.Size(128, 20)
        Me.opt短期入所療養病院施設等区分2.TabIndex = 169
        Me.opt短期入所療養病院施設等区分2.TabStop = True
        Me.opt短期入所療養病院施設等区分2.Text = "2 診療所療養型"
        Me.opt短期入所療養病院施設等区分2.UseVisualStyleBackColor = True
        '
        'opt短期入所療養病院施設等区分3
        '
        Me.opt短期入所療養病院施設等区分3.Location = New System.Drawing.Point(271, 22)
        Me.opt短期入所療養病院施設等区分3.Name = "opt短期入所療養病院施設等区分3"
        Me.opt短期入所療養病院施設等区分3.Size = New System.Drawing.Size(128, 20)
        Me.opt短期入所療養病院施設等区分3.TabIndex = 170
        Me.opt短期入所療養病院施設等区分3.TabStop = True
        Me.opt短期入所療養病院施設等区分3.Text = "3 認知症疾患型"
        Me.opt短期入所療養病院施設等区分3.UseVisualStyleBackColor = True
        '
        'opt短期入所療養病院施設等区分4
        '
        Me.opt短期入所療養病院施設等区分4.Location = New System.Drawing.Point(407, 22)
        Me.opt短期入所療養病院施設等区分4.Name = "opt短期入所療養病院施設等区分4"
        Me.opt短期入所療養病院施設等区分4.Size = New System.Drawing.Size(193, 20)
        Me.opt短期入所療養病院施設等区分4.TabIndex = 171
        Me.opt短期入所療養病院施設等区分4.TabStop = True
        Me.opt短期入所療養病院施設等区分4.Text = "4 ユニット型認知症疾患型"
        Me.opt短期入所療養病院施設等区分4.UseVisualStyleBackColor = True
        '
        'opt短期入所療養病院施設等区分5
        '
        Me.opt短期入所療養病院施設等区分5.Location = New System.Drawing.Point(608, 22)
        Me.opt短期入所療養病院施設等区分5.Name = "opt短期入所療養病院施設等区分5"
        Me.opt短期入所療養病院施設等区分5.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養病院施設等区分5.TabIndex = 172
        Me.opt短期入所療養病院施設等区分5.TabStop = True
        Me.opt短期入所療養病院施設等区分5.Text = "5"
        Me.opt短期入所療養病院施設等区分5.UseVisualStyleBackColor = True
        '
        'opt短期入所療養病院施設等区分6
        '
        Me.opt短期入所療養病院施設等区分6.Location = New System.Drawing.Point(653, 22)
        Me.opt短期入所療養病院施設等区分6.Name = "opt短期入所療養病院施設等区分6"
        Me.opt短期入所療養病院施設等区分6.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養病院施設等区分6.TabIndex = 173
        Me.opt短期入所療養病院施設等区分6.TabStop = True
        Me.opt短期入所療養病院施設等区分6.Text = "6"
        Me.opt短期入所療養病院施設等区分6.UseVisualStyleBackColor = True
        '
        'opt短期入所療養病院施設等区分7
        '
        Me.opt短期入所療養病院施設等区分7.Location = New System.Drawing.Point(698, 22)
        Me.opt短期入所療養病院施設等区分7.Name = "opt短期入所療養病院施設等区分7"
        Me.opt短期入所療養病院施設等区分7.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所療養病院施設等区分7.TabIndex = 174
        Me.opt短期入所療養病院施設等区分7.TabStop = True
        Me.opt短期入所療養病院施設等区分7.Text = "7"
        Me.opt短期入所療養病院施設等区分7.UseVisualStyleBackColor = True
        '
        'Panel300
        '
        Me.Panel300.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel300.Controls.Add(Me.lbl短期入所療養介護診療所等施設等の区分)
        Me.Panel300.Controls.Add(Me.opt短期入所療養病院施設等区分1)
        Me.Panel300.Controls.Add(Me.opt短期入所療養病院施設等区分2)
        Me.Panel300.Controls.Add(Me.opt短期入所療養病院施設等区分3)
        Me.Panel300.Controls.Add(Me.opt短期入所療養病院施設等区分4)
        Me.Panel300.Controls.Add(Me.opt短期入所療養病院施設等区分5)
        Me.Panel300.Controls.Add(Me.opt短期入所療養病院施設等区分6)
        Me.Panel300.Controls.Add(Me.opt短期入所療養病院施設等区分7)
        Me.Panel300.Location = New System.Drawing.Point(8, 8)
        Me.Panel300.Name = "Panel300"
        Me.Panel300.Size = New System.Drawing.Size(960, 48)
        Me.Panel300.TabIndex = 175
        '
        'lbl短期入所療養介護病院療養型人員配置区分
        '
        Me.lbl短期入所療養介護病院療養型人員配置区分.AutoSize = True
        Me.lbl短期入所療養介護病院療養型人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護病院療養型人員配置区分.Name = "lbl短期入所療養介護病院療養型人員配置区分"
        Me.lbl短期入所療養介護病院療養型人員配置区分.Text = "短期入所療養介護病院療養型人員配置区分"
        '
        'opt短期入所病院病院療養型人員配置区分1
        '
        Me.opt短期入所病院病院療養型人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院病院療養型人員配置区分1.Name = "opt短期入所病院病院療養型人員配置区分1"
        Me.opt短期入所病院病院療養型人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型人員配置区分1.TabIndex = 176
        Me.opt短期入所病院病院療養型人員配置区分1.TabStop = True
        Me.opt短期入所病院病院療養型人員配置区分1.Text = "1"
        Me.opt短期入所病院病院療養型人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型人員配置区分2
        '
        Me.opt短期入所病院病院療養型人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所病院病院療養型人員配置区分2.Name = "opt短期入所病院病院療養型人員配置区分2"
        Me.opt短期入所病院病院療養型人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型人員配置区分2.TabIndex = 177
        Me.opt短期入所病院病院療養型人員配置区分2.TabStop = True
        Me.opt短期入所病院病院療養型人員配置区分2.Text = "2"
        Me.opt短期入所病院病院療養型人員配置区分2.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型人員配置区分3
        '
        Me.opt短期入所病院病院療養型人員配置区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt短期入所病院病院療養型人員配置区分3.Name = "opt短期入所病院病院療養型人員配置区分3"
        Me.opt短期入所病院病院療養型人員配置区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型人員配置区分3.TabIndex = 178
        Me.opt短期入所病院病院療養型人員配置区分3.TabStop = True
        Me.opt短期入所病院病院療養型人員配置区分3.Text = "3"
        Me.opt短期入所病院病院療養型人員配置区分3.UseVisualStyleBackColor = True
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.lbl短期入所療養介護病院療養型人員配置区分)
        Me.Panel113.Controls.Add(Me.opt短期入所病院病院療養型人員配置区分1)
        Me.Panel113.Controls.Add(Me.opt短期入所病院病院療養型人員配置区分2)
        Me.Panel113.Controls.Add(Me.opt短期入所病院病院療養型人員配置区分3)
        Me.Panel113.Enabled = False
        Me.Panel113.Location = New System.Drawing.Point(8, 62)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(476, 48)
        Me.Panel113.TabIndex = 179
        '
        'lbl短期入所療養介護病院療養型療養環境基準
        '
        Me.lbl短期入所療養介護病院療養型療養環境基準.AutoSize = True
        Me.lbl短期入所療養介護病院療養型療養環境基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護病院療養型療養環境基準.Name = "lbl短期入所療養介護病院療養型療養環境基準"
        Me.lbl短期入所療養介護病院療養型療養環境基準.Text = "短期入所療養介護病院療養型療養環境基準"
        '
        'opt短期入所病院病院療養型療養環境基準1
        '
        Me.opt短期入所病院病院療養型療養環境基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院病院療養型療養環境基準1.Name = "opt短期入所病院病院療養型療養環境基準1"
        Me.opt短期入所病院病院療養型療養環境基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型療養環境基準1.TabIndex = 180
        Me.opt短期入所病院病院療養型療養環境基準1.TabStop = True
        Me.opt短期入所病院病院療養型療養環境基準1.Text = "1"
        Me.opt短期入所病院病院療養型療養環境基準1.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型療養環境基準2
        '
        Me.opt短期入所病院病院療養型療養環境基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所病院病院療養型療養環境基準2.Name = "opt短期入所病院病院療養型療養環境基準2"
        Me.opt短期入所病院病院療養型療養環境基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型療養環境基準2.TabIndex = 181
        Me.opt短期入所病院病院療養型療養環境基準2.TabStop = True
        Me.opt短期入所病院病院療養型療養環境基準2.Text = "2"
        Me.opt短期入所病院病院療養型療養環境基準2.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型療養環境基準3
        '
        Me.opt短期入所病院病院療養型療養環境基準3.Location = New System.Drawing.Point(102, 22)
        Me.opt短期入所病院病院療養型療養環境基準3.Name = "opt短期入所病院病院療養型療養環境基準3"
        Me.opt短期入所病院病院療養型療養環境基準3.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型療養環境基準3.TabIndex = 182
        Me.opt短期入所病院病院療養型療養環境基準3.TabStop = True
        Me.opt短期入所病院病院療養型療養環境基準3.Text = "3"
        Me.opt短期入所病院病院療養型療養環境基準3.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型療養環境基準4
        '
        Me.opt短期入所病院病院療養型療養環境基準4.Location = New System.Drawing.Point(147, 22)
        Me.opt短期入所病院病院療養型療養環境基準4.Name = "opt短期入所病院病院療養型療養環境基準4"
        Me.opt短期入所病院病院療養型療養環境基準4.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型療養環境基準4.TabIndex = 183
        Me.opt短期入所病院病院療養型療養環境基準4.TabStop = True
        Me.opt短期入所病院病院療養型療養環境基準4.Text = "4"
        Me.opt短期入所病院病院療養型療養環境基準4.UseVisualStyleBackColor = True
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.lbl短期入所療養介護病院療養型療養環境基準)
        Me.Panel111.Controls.Add(Me.opt短期入所病院病院療養型療養環境基準1)
        Me.Panel111.Controls.Add(Me.opt短期入所病院病院療養型療養環境基準2)
        Me.Panel111.Controls.Add(Me.opt短期入所病院病院療養型療養環境基準3)
        Me.Panel111.Controls.Add(Me.opt短期入所病院病院療養型療養環境基準4)
        Me.Panel111.Enabled = False
        Me.Panel111.Location = New System.Drawing.Point(492, 62)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(476, 48)
        Me.Panel111.TabIndex = 184
        '
        'lbl短期入所療養介護病院療養型医師の配置基準
        '
        Me.lbl短期入所療養介護病院療養型医師の配置基準.AutoSize = True
        Me.lbl短期入所療養介護病院療養型医師の配置基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護病院療養型医師の配置基準.Name = "lbl短期入所療養介護病院療養型医師の配置基準"
        Me.lbl短期入所療養介護病院療養型医師の配置基準.Text = "短期入所療養介護病院療養型医師の配置基準"
        '
        'opt短期入所病院病院療養型医師の配置基準1
        '
        Me.opt短期入所病院病院療養型医師の配置基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院病院療養型医師の配置基準1.Name = "opt短期入所病院病院療養型医師の配置基準1"
        Me.opt短期入所病院病院療養型医師の配置基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型医師の配置基準1.TabIndex = 185
        Me.opt短期入所病院病院療養型医師の配置基準1.TabStop = True
        Me.opt短期入所病院病院療養型医師の配置基準1.Text = "1"
        Me.opt短期入所病院病院療養型医師の配置基準1.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型医師の配置基準2
        '
        Me.opt短期入所病院病院療養型医師の配置基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所病院病院療養型医師の配置基準2.Name = "opt短期入所病院病院療養型医師の配置基準2"
        Me.opt短期入所病院病院療養型医師の配置基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型医師の配置基準2.TabIndex = 186
        Me.opt短期入所病院病院療養型医師の配置基準2.TabStop = True
        Me.opt短期入所病院病院療養型医師の配置基準2.Text = "2"
        Me.opt短期入所病院病院療養型医師の配置基準2.UseVisualStyleBackColor = True
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.lbl短期入所療養介護病院療養型医師の配置基準)
        Me.Panel109.Controls.Add(Me.opt短期入所病院病院療養型医師の配置基準1)
        Me.Panel109.Controls.Add(Me.opt短期入所病院病院療養型医師の配置基準2)
        Me.Panel109.Enabled = False
        Me.Panel109.Location = New System.Drawing.Point(8, 116)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(476, 48)
        Me.Panel109.TabIndex = 187
        '
        'lbl短期入所療養介護病院療養型夜間勤務条件基準
        '
        Me.lbl短期入所療養介護病院療養型夜間勤務条件基準.AutoSize = True
        Me.lbl短期入所療養介護病院療養型夜間勤務条件基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護病院療養型夜間勤務条件基準.Name = "lbl短期入所療養介護病院療養型夜間勤務条件基準"
        Me.lbl短期入所療養介護病院療養型夜間勤務条件基準.Text = "短期入所療養介護病院療養型夜間勤務条件基準"
        '
        'opt短期入所病院病院療養型夜間勤務条件基準1
        '
        Me.opt短期入所病院病院療養型夜間勤務条件基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院病院療養型夜間勤務条件基準1.Name = "opt短期入所病院病院療養型夜間勤務条件基準1"
        Me.opt短期入所病院病院療養型夜間勤務条件基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型夜間勤務条件基準1.TabIndex = 188
        Me.opt短期入所病院病院療養型夜間勤務条件基準1.TabStop = True
        Me.opt短期入所病院病院療養型夜間勤務条件基準1.Text = "1"
        Me.opt短期入所病院病院療養型夜間勤務条件基準1.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型夜間勤務条件基準2
        '
        Me.opt短期入所病院病院療養型夜間勤務条件基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所病院病院療養型夜間勤務条件基準2.Name = "opt短期入所病院病院療養型夜間勤務条件基準2"
        Me.opt短期入所病院病院療養型夜間勤務条件基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型夜間勤務条件基準2.TabIndex = 189
        Me.opt短期入所病院病院療養型夜間勤務条件基準2.TabStop = True
        Me.opt短期入所病院病院療養型夜間勤務条件基準2.Text = "2"
        Me.opt短期入所病院病院療養型夜間勤務条件基準2.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型夜間勤務条件基準3
        '
        Me.opt短期入所病院病院療養型夜間勤務条件基準3.Location = New System.Drawing.Point(102, 22)
        Me.opt短期入所病院病院療養型夜間勤務条件基準3.Name = "opt短期入所病院病院療養型夜間勤務条件基準3"
        Me.opt短期入所病院病院療養型夜間勤務条件基準3.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型夜間勤務条件基準3.TabIndex = 190
        Me.opt短期入所病院病院療養型夜間勤務条件基準3.TabStop = True
        Me.opt短期入所病院病院療養型夜間勤務条件基準3.Text = "3"
        Me.opt短期入所病院病院療養型夜間勤務条件基準3.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型夜間勤務条件基準4
        '
        Me.opt短期入所病院病院療養型夜間勤務条件基準4.Location = New System.Drawing.Point(147, 22)
        Me.opt短期入所病院病院療養型夜間勤務条件基準4.Name = "opt短期入所病院病院療養型夜間勤務条件基準4"
        Me.opt短期入所病院病院療養型夜間勤務条件基準4.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型夜間勤務条件基準4.TabIndex = 191
        Me.opt短期入所病院病院療養型夜間勤務条件基準4.TabStop = True
        Me.opt短期入所病院病院療養型夜間勤務条件基準4.Text = "4"
        Me.opt短期入所病院病院療養型夜間勤務条件基準4.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型夜間勤務条件基準5
        '
        Me.opt短期入所病院病院療養型夜間勤務条件基準5.Location = New System.Drawing.Point(192, 22)
        Me.opt短期入所病院病院療養型夜間勤務条件基準5.Name = "opt短期入所病院病院療養型夜間勤務条件基準5"
        Me.opt短期入所病院病院療養型夜間勤務条件基準5.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型夜間勤務条件基準5.TabIndex = 192
        Me.opt短期入所病院病院療養型夜間勤務条件基準5.TabStop = True
        Me.opt短期入所病院病院療養型夜間勤務条件基準5.Text = "5"
        Me.opt短期入所病院病院療養型夜間勤務条件基準5.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型夜間勤務条件基準6
        '
        Me.opt短期入所病院病院療養型夜間勤務条件基準6.Location = New System.Drawing.Point(237, 22)
        Me.opt短期入所病院病院療養型夜間勤務条件基準6.Name = "opt短期入所病院病院療養型夜間勤務条件基準6"
        Me.opt短期入所病院病院療養型夜間勤務条件基準6.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院病院療養型夜間勤務条件基準6.TabIndex = 193
        Me.opt短期入所病院病院療養型夜間勤務条件基準6.TabStop = True
        Me.opt短期入所病院病院療養型夜間勤務条件基準6.Text = "6"
        Me.opt短期入所病院病院療養型夜間勤務条件基準6.UseVisualStyleBackColor = True
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.lbl短期入所療養介護病院療養型夜間勤務条件基準)
        Me.Panel103.Controls.Add(Me.opt短期入所病院病院療養型夜間勤務条件基準1)
        Me.Panel103.Controls.Add(Me.opt短期入所病院病院療養型夜間勤務条件基準2)
        Me.Panel103.Controls.Add(Me.opt短期入所病院病院療養型夜間勤務条件基準3)
        Me.Panel103.Controls.Add(Me.opt短期入所病院病院療養型夜間勤務条件基準4)
        Me.Panel103.Controls.Add(Me.opt短期入所病院病院療養型夜間勤務条件基準5)
        Me.Panel103.Controls.Add(Me.opt短期入所病院病院療養型夜間勤務条件基準6)
        Me.Panel103.Enabled = False
        Me.Panel103.Location = New System.Drawing.Point(492, 116)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(476, 48)
        Me.Panel103.TabIndex = 194
        '
        'lbl短期入所療養介護病院療養型送迎体制
        '
        Me.lbl短期入所療養介護病院療養型送迎体制.AutoSize = True
        Me.lbl短期入所療養介護病院療養型送迎体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護病院療養型送迎体制.Name = "lbl短期入所療養介護病院療養型送迎体制"
        Me.lbl短期入所療養介護病院療養型送迎体制.Text = "短期入所療養介護病院療養型送迎体制"
        '
        'opt短期入所病院病院療養型送迎体制対応不可
        '
        Me.opt短期入所病院病院療養型送迎体制対応不可.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院病院療養型送迎体制対応不可.Name = "opt短期入所病院病院療養型送迎体制対応不可"
        Me.opt短期入所病院病院療養型送迎体制対応不可.Size = New System.Drawing.Size(76, 20)
        Me.opt短期入所病院病院療養型送迎体制対応不可.TabIndex = 195
        Me.opt短期入所病院病院療養型送迎体制対応不可.TabStop = True
        Me.opt短期入所病院病院療養型送迎体制対応不可.Text = "対応不可"
        Me.opt短期入所病院病院療養型送迎体制対応不可.UseVisualStyleBackColor = True
        '
        'opt短期入所病院病院療養型送迎体制対応可
        '
        Me.opt短期入所病院病院療養型送迎体制対応可.Location = New System.Drawing.Point(96, 22)
        Me.opt短期入所病院病院療養型送迎体制対応可.Name = "opt短期入所病院病院療養型送迎体制対応可"
        Me.opt短期入所病院病院療養型送迎体制対応可.Size = New System.Drawing.Size(63, 20)
        Me.opt短期入所病院病院療養型送迎体制対応可.TabIndex = 196
        Me.opt短期入所病院病院療養型送迎体制対応可.TabStop = True
        Me.opt短期入所病院病院療養型送迎体制対応可.Text = "対応可"
        Me.opt短期入所病院病院療養型送迎体制対応可.UseVisualStyleBackColor = True
        '
        'Panel107
        '
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.lbl短期入所療養介護病院療養型送迎体制)
        Me.Panel107.Controls.Add(Me.opt短期入所病院病院療養型送迎体制対応不可)
        Me.Panel107.Controls.Add(Me.opt短期入所病院病院療養型送迎体制対応可)
        Me.Panel107.Enabled = False
        Me.Panel107.Location = New System.Drawing.Point(8, 170)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(476, 48)
        Me.Panel107.TabIndex = 197
        '
        'lbl短期入所療養介護診療所療養型人員配置区分
        '
        Me.lbl短期入所療養介護診療所療養型人員配置区分.AutoSize = True
        Me.lbl短期入所療養介護診療所療養型人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護診療所療養型人員配置区分.Name = "lbl短期入所療養介護診療所療養型人員配置区分"
        Me.lbl短期入所療養介護診療所療養型人員配置区分.Text = "短期入所療養介護診療所療養型人員配置区分"
        '
        'opt短期入所病院診療所療養型人員配置区分1
        '
        Me.opt短期入所病院診療所療養型人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院診療所療養型人員配置区分1.Name = "opt短期入所病院診療所療養型人員配置区分1"
        Me.opt短期入所病院診療所療養型人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院診療所療養型人員配置区分1.TabIndex = 198
        Me.opt短期入所病院診療所療養型人員配置区分1.TabStop = True
        Me.opt短期入所病院診療所療養型人員配置区分1.Text = "1"
        Me.opt短期入所病院診療所療養型人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt短期入所病院診療所療養型人員配置区分2
        '
        Me.opt短期入所病院診療所療養型人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所病院診療所療養型人員配置区分2.Name = "opt短期入所病院診療所療養型人員配置区分2"
        Me.opt短期入所病院診療所療養型人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院診療所療養型人員配置区分2.TabIndex = 199
        Me.opt短期入所病院診療所療養型人員配置区分2.TabStop = True
        Me.opt短期入所病院診療所療養型人員配置区分2.Text = "2"
        Me.opt短期入所病院診療所療養型人員配置区分2.UseVisualStyleBackColor = True
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.lbl短期入所療養介護診療所療養型人員配置区分)
        Me.Panel127.Controls.Add(Me.opt短期入所病院診療所療養型人員配置区分1)
        Me.Panel127.Controls.Add(Me.opt短期入所病院診療所療養型人員配置区分2)
        Me.Panel127.Enabled = False
        Me.Panel127.Location = New System.Drawing.Point(492, 170)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(476, 48)
        Me.Panel127.TabIndex = 200
        '
        'lbl短期入所療養介護診療所療養型療養環境基準
        '
        Me.lbl短期入所療養介護診療所療養型療養環境基準.AutoSize = True
        Me.lbl短期入所療養介護診療所療養型療養環境基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護診療所療養型療養環境基準.Name = "lbl短期入所療養介護診療所療養型療養環境基準"
        Me.lbl短期入所療養介護診療所療養型療養環境基準.Text = "短期入所療養介護診療所療養型療養環境基準"
        '
        'opt短期入所病院診療所療養型療養環境基準1
        '
        Me.opt短期入所病院診療所療養型療養環境基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院診療所療養型療養環境基準1.Name = "opt短期入所病院診療所療養型療養環境基準1"
        Me.opt短期入所病院診療所療養型療養環境基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院診療所療養型療養環境基準1.TabIndex = 201
        Me.opt短期入所病院診療所療養型療養環境基準1.TabStop = True
        Me.opt短期入所病院診療所療養型療養環境基準1.Text = "1"
        Me.opt短期入所病院診療所療養型療養環境基準1.UseVisualStyleBackColor = True
        '
        'opt短期入所病院診療所療養型療養環境基準2
        '
        Me.opt短期入所病院診療所療養型療養環境基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所病院診療所療養型療養環境基準2.Name = "opt短期入所病院診療所療養型療養環境基準2"
        Me.opt短期入所病院診療所療養型療養環境基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院診療所療養型療養環境基準2.TabIndex = 202
        Me.opt短期入所病院診療所療養型療養環境基準2.TabStop = True
        Me.opt短期入所病院診療所療養型療養環境基準2.Text = "2"
        Me.opt短期入所病院診療所療養型療養環境基準2.UseVisualStyleBackColor = True
        '
        'opt短期入所病院診療所療養型療養環境基準3
        '
        Me.opt短期入所病院診療所療養型療養環境基準3.Location = New System.Drawing.Point(102, 22)
        Me.opt短期入所病院診療所療養型療養環境基準3.Name = "opt短期入所病院診療所療養型療養環境基準3"
        Me.opt短期入所病院診療所療養型療養環境基準3.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院診療所療養型療養環境基準3.TabIndex = 203
        Me.opt短期入所病院診療所療養型療養環境基準3.TabStop = True
        Me.opt短期入所病院診療所療養型療養環境基準3.Text = "3"
        Me.opt短期入所病院診療所療養型療養環境基準3.UseVisualStyleBackColor = True
        '
        'Panel125
        '
        Me.Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel125.Controls.Add(Me.lbl短期入所療養介護診療所療養型療養環境基準)
        Me.Panel125.Controls.Add(Me.opt短期入所病院診療所療養型療養環境基準1)
        Me.Panel125.Controls.Add(Me.opt短期入所病院診療所療養型療養環境基準2)
        Me.Panel125.Controls.Add(Me.opt短期入所病院診療所療養型療養環境基準3)
        Me.Panel125.Enabled = False
        Me.Panel125.Location = New System.Drawing.Point(8, 224)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(476, 48)
        Me.Panel125.TabIndex = 204
        '
        'lbl短期入所療養介護診療所療養型送迎体制
        '
        Me.lbl短期入所療養介護診療所療養型送迎体制.AutoSize = True
        Me.lbl短期入所療養介護診療所療養型送迎体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護診療所療養型送迎体制.Name = "lbl短期入所療養介護診療所療養型送迎体制"
        Me.lbl短期入所療養介護診療所療養型送迎体制.Text = "短期入所療養介護診療所療養型送迎体制"
        '
        'opt短期入所病院診療所療養型送迎体制対応不可
        '
        Me.opt短期入所病院診療所療養型送迎体制対応不可.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院診療所療養型送迎体制対応不可.Name = "opt短期入所病院診療所療養型送迎体制対応不可"
        Me.opt短期入所病院診療所療養型送迎体制対応不可.Size = New System.Drawing.Size(76, 20)
        Me.opt短期入所病院診療所療養型送迎体制対応不可.TabIndex = 205
        Me.opt短期入所病院診療所療養型送迎体制対応不可.TabStop = True
        Me.opt短期入所病院診療所療養型送迎体制対応不可.Text = "対応不可"
        Me.opt短期入所病院診療所療養型送迎体制対応不可.UseVisualStyleBackColor = True
        '
        'opt短期入所病院診療所療養型送迎体制対応可
        '
        Me.opt短期入所病院診療所療養型送迎体制対応可.Location = New System.Drawing.Point(96, 22)
        Me.opt短期入所病院診療所療養型送迎体制対応可.Name = "opt短期入所病院診療所療養型送迎体制対応可"
        Me.opt短期入所病院診療所療養型送迎体制対応可.Size = New System.Drawing.Size(63, 20)
        Me.opt短期入所病院診療所療養型送迎体制対応可.TabIndex = 206
        Me.opt短期入所病院診療所療養型送迎体制対応可.TabStop = True
        Me.opt短期入所病院診療所療養型送迎体制対応可.Text = "対応可"
        Me.opt短期入所病院診療所療養型送迎体制対応可.UseVisualStyleBackColor = True
        '
        'Panel121
        '
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.lbl短期入所療養介護診療所療養型送迎体制)
        Me.Panel121.Controls.Add(Me.opt短期入所病院診療所療養型送迎体制対応不可)
        Me.Panel121.Controls.Add(Me.opt短期入所病院診療所療養型送迎体制対応可)
        Me.Panel121.Enabled = False
        Me.Panel121.Location = New System.Drawing.Point(492, 224)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(476, 48)
        Me.Panel121.TabIndex = 207
        '
        'lbl短期入所療養介護痴呆疾患型人員配置区分
        '
        Me.lbl短期入所療養介護痴呆疾患型人員配置区分.AutoSize = True
        Me.lbl短期入所療養介護痴呆疾患型人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護痴呆疾患型人員配置区分.Name = "lbl短期入所療養介護痴呆疾患型人員配置区分"
        Me.lbl短期入所療養介護痴呆疾患型人員配置区分.Text = "短期入所療養介護痴呆疾患型人員配置区分"
        '
        'opt短期入所病院認知症疾患型人員配置区分1
        '
        Me.opt短期入所病院認知症疾患型人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院認知症疾患型人員配置区分1.Name = "opt短期入所病院認知症疾患型人員配置区分1"
        Me.opt短期入所病院認知症疾患型人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院認知症疾患型人員配置区分1.TabIndex = 208
        Me.opt短期入所病院認知症疾患型人員配置区分1.TabStop = True
        Me.opt短期入所病院認知症疾患型人員配置区分1.Text = "1"
        Me.opt短期入所病院認知症疾患型人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt短期入所病院認知症疾患型人員配置区分2
        '
        Me.opt短期入所病院認知症疾患型人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt短期入所病院認知症疾患型人員配置区分2.Name = "opt短期入所病院認知症疾患型人員配置区分2"
        Me.opt短期入所病院認知症疾患型人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院認知症疾患型人員配置区分2.TabIndex = 209
        Me.opt短期入所病院認知症疾患型人員配置区分2.TabStop = True
        Me.opt短期入所病院認知症疾患型人員配置区分2.Text = "2"
        Me.opt短期入所病院認知症疾患型人員配置区分2.UseVisualStyleBackColor = True
        '
        'opt短期入所病院認知症疾患型人員配置区分3
        '
        Me.opt短期入所病院認知症疾患型人員配置区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt短期入所病院認知症疾患型人員配置区分3.Name = "opt短期入所病院認知症疾患型人員配置区分3"
        Me.opt短期入所病院認知症疾患型人員配置区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院認知症疾患型人員配置区分3.TabIndex = 210
        Me.opt短期入所病院認知症疾患型人員配置区分3.TabStop = True
        Me.opt短期入所病院認知症疾患型人員配置区分3.Text = "3"
        Me.opt短期入所病院認知症疾患型人員配置区分3.UseVisualStyleBackColor = True
        '
        'opt短期入所病院認知症疾患型人員配置区分4
        '
        Me.opt短期入所病院認知症疾患型人員配置区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt短期入所病院認知症疾患型人員配置区分4.Name = "opt短期入所病院認知症疾患型人員配置区分4"
        Me.opt短期入所病院認知症疾患型人員配置区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt短期入所病院認知症疾患型人員配置区分4.TabIndex = 211
        Me.opt短期入所病院認知症疾患型人員配置区分4.TabStop = True
        Me.opt短期入所病院認知症疾患型人員配置区分4.Text = "4"
        Me.opt短期入所病院認知症疾患型人員配置区分4.UseVisualStyleBackColor = True
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.lbl短期入所療養介護痴呆疾患型人員配置区分)
        Me.Panel143.Controls.Add(Me.opt短期入所病院認知症疾患型人員配置区分1)
        Me.Panel143.Controls.Add(Me.opt短期入所病院認知症疾患型人員配置区分2)
        Me.Panel143.Controls.Add(Me.opt短期入所病院認知症疾患型人員配置区分3)
        Me.Panel143.Controls.Add(Me.opt短期入所病院認知症疾患型人員配置区分4)
        Me.Panel143.Enabled = False
        Me.Panel143.Location = New System.Drawing.Point(8, 278)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(476, 48)
        Me.Panel143.TabIndex = 212
        '
        'lbl短期入所療養介護痴呆疾患型送迎体制
        '
        Me.lbl短期入所療養介護痴呆疾患型送迎体制.AutoSize = True
        Me.lbl短期入所療養介護痴呆疾患型送迎体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護痴呆疾患型送迎体制.Name = "lbl短期入所療養介護痴呆疾患型送迎体制"
        Me.lbl短期入所療養介護痴呆疾患型送迎体制.Text = "短期入所療養介護痴呆疾患型送迎体制"
        '
        'opt短期入所病院認知症疾患型送迎体制対応不可
        '
        Me.opt短期入所病院認知症疾患型送迎体制対応不可.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院認知症疾患型送迎体制対応不可.Name = "opt短期入所病院認知症疾患型送迎体制対応不可"
        Me.opt短期入所病院認知症疾患型送迎体制対応不可.Size = New System.Drawing.Size(76, 20)
        Me.opt短期入所病院認知症疾患型送迎体制対応不可.TabIndex = 213
        Me.opt短期入所病院認知症疾患型送迎体制対応不可.TabStop = True
        Me.opt短期入所病院認知症疾患型送迎体制対応不可.Text = "対応不可"
        Me.opt短期入所病院認知症疾患型送迎体制対応不可.UseVisualStyleBackColor = True
        '
        'opt短期入所病院認知症疾患型送迎体制対応可
        '
        Me.opt短期入所病院認知症疾患型送迎体制対応可.Location = New System.Drawing.Point(96, 22)
        Me.opt短期入所病院認知症疾患型送迎体制対応可.Name = "opt短期入所病院認知症疾患型送迎体制対応可"
        Me.opt短期入所病院認知症疾患型送迎体制対応可.Size = New System.Drawing.Size(63, 20)
        Me.opt短期入所病院認知症疾患型送迎体制対応可.TabIndex = 214
        Me.opt短期入所病院認知症疾患型送迎体制対応可.TabStop = True
        Me.opt短期入所病院認知症疾患型送迎体制対応可.Text = "対応可"
        Me.opt短期入所病院認知症疾患型送迎体制対応可.UseVisualStyleBackColor = True
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.lbl短期入所療養介護痴呆疾患型送迎体制)
        Me.Panel119.Controls.Add(Me.opt短期入所病院認知症疾患型送迎体制対応不可)
        Me.Panel119.Controls.Add(Me.opt短期入所病院認知症疾患型送迎体制対応可)
        Me.Panel119.Enabled = False
        Me.Panel119.Location = New System.Drawing.Point(492, 278)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(476, 48)
        Me.Panel119.TabIndex = 215
        '
        'lbl短期入所療養介護ユニット型認知症疾患型人員配置区分
        '
        Me.lbl短期入所療養介護ユニット型認知症疾患型人員配置区分.AutoSize = True
        Me.lbl短期入所療養介護ユニット型認知症疾患型人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl短期入所療養介護ユニット型認知症疾患型人員配置区分.Name = "lbl短期入所療養介護ユニット型認知症疾患型人員配置区分"
        Me.lbl短期入所療養介護ユニット型認知症疾患型人員配置区分.Text = "短期入所療養介護ユニット型認知症疾患型人員配置区分"
        '
        'opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型
        '
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.Location = New System.Drawing.Point(12, 22)
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.Name = "opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型"
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.Size = New System.Drawing.Size(50, 20)
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.TabIndex = 216
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.TabStop = True
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.Text = "Ⅰ型"
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型.UseVisualStyleBackColor = True
        '
        'opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型
        '
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.Location = New System.Drawing.Point(70, 22)
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.Name = "opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型"
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.Size = New System.Drawing.Size(50, 20)
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.TabIndex = 217
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.TabStop = True
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.Text = "Ⅱ型"
        Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型.UseVisualStyleBackColor = True
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.lbl短期入所療養介護ユニット型認知症疾患型人員配置区分)
        Me.Panel135.Controls.Add(Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型)
        Me.Panel135.Controls.Add(Me.opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型)
        Me.Panel135.Enabled = False
        Me.Panel135.Location = New System.Drawing.Point(8, 332)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(476, 48)
        Me.Panel135.TabIndex = 218
        '
        'lbl特定施設入所者生活介護施設等の区分
        '
        Me.lbl特定施設入所者生活介護施設等の区分.AutoSize = True
        Me.lbl特定施設入所者生活介護施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl特定施設入所者生活介護施設等の区分.Name = "lbl特定施設入所者生活介護施設等の区分"
        Me.lbl特定施設入所者生活介護施設等の区分.Text = "特定施設入所者生活介護施設等の区分"
        '
        'opt特定施設施設等の区分1
        '
        Me.opt特定施設施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt特定施設施設等の区分1.Name = "opt特定施設施設等の区分1"
        Me.opt特定施設施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設施設等の区分1.TabIndex = 219
        Me.opt特定施設施設等の区分1.TabStop = True
        Me.opt特定施設施設等の区分1.Text = "1"
        Me.opt特定施設施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt特定施設施設等の区分2
        '
        Me.opt特定施設施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt特定施設施設等の区分2.Name = "opt特定施設施設等の区分2"
        Me.opt特定施設施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設施設等の区分2.TabIndex = 220
        Me.opt特定施設施設等の区分2.TabStop = True
        Me.opt特定施設施設等の区分2.Text = "2"
        Me.opt特定施設施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt特定施設施設等の区分3
        '
        Me.opt特定施設施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt特定施設施設等の区分3.Name = "opt特定施設施設等の区分3"
        Me.opt特定施設施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設施設等の区分3.TabIndex = 221
        Me.opt特定施設施設等の区分3.TabStop = True
        Me.opt特定施設施設等の区分3.Text = "3"
        Me.opt特定施設施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt特定施設施設等の区分4
        '
        Me.opt特定施設施設等の区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt特定施設施設等の区分4.Name = "opt特定施設施設等の区分4"
        Me.opt特定施設施設等の区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設施設等の区分4.TabIndex = 222
        Me.opt特定施設施設等の区分4.TabStop = True
        Me.opt特定施設施設等の区分4.Text = "4"
        Me.opt特定施設施設等の区分4.UseVisualStyleBackColor = True
        '
        'opt特定施設施設等の区分5
        '
        Me.opt特定施設施設等の区分5.Location = New System.Drawing.Point(192, 22)
        Me.opt特定施設施設等の区分5.Name = "opt特定施設施設等の区分5"
        Me.opt特定施設施設等の区分5.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設施設等の区分5.TabIndex = 223
        Me.opt特定施設施設等の区分5.TabStop = True
        Me.opt特定施設施設等の区分5.Text = "5"
        Me.opt特定施設施設等の区分5.UseVisualStyleBackColor = True
        '
        'opt特定施設施設等の区分6
        '
        Me.opt特定施設施設等の区分6.Location = New System.Drawing.Point(237, 22)
        Me.opt特定施設施設等の区分6.Name = "opt特定施設施設等の区分6"
        Me.opt特定施設施設等の区分6.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設施設等の区分6.TabIndex = 224
        Me.opt特定施設施設等の区分6.TabStop = True
        Me.opt特定施設施設等の区分6.Text = "6"
        Me.opt特定施設施設等の区分6.UseVisualStyleBackColor = True
        '
        'opt特定施設施設等の区分7
        '
        Me.opt特定施設施設等の区分7.Location = New System.Drawing.Point(282, 22)
        Me.opt特定施設施設等の区分7.Name = "opt特定施設施設等の区分7"
        Me.opt特定施設施設等の区分7.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設施設等の区分7.TabIndex = 225
        Me.opt特定施設施設等の区分7.TabStop = True
        Me.opt特定施設施設等の区分7.Text = "7"
        Me.opt特定施設施設等の区分7.UseVisualStyleBackColor = True
        '
        'Panel140
        '
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.lbl特定施設入所者生活介護施設等の区分)
        Me.Panel140.Controls.Add(Me.opt特定施設施設等の区分1)
        Me.Panel140.Controls.Add(Me.opt特定施設施設等の区分2)
        Me.Panel140.Controls.Add(Me.opt特定施設施設等の区分3)
        Me.Panel140.Controls.Add(Me.opt特定施設施設等の区分4)
        Me.Panel140.Controls.Add(Me.opt特定施設施設等の区分5)
        Me.Panel140.Controls.Add(Me.opt特定施設施設等の区分6)
        Me.Panel140.Controls.Add(Me.opt特定施設施設等の区分7)
        Me.Panel140.Enabled = False
        Me.Panel140.Location = New System.Drawing.Point(8, 8)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(476, 48)
        Me.Panel140.TabIndex = 226
        '
        'lbl特定施設入居者生活介護有料老人ホーム人員配置区分
        '
        Me.lbl特定施設入居者生活介護有料老人ホーム人員配置区分.AutoSize = True
        Me.lbl特定施設入居者生活介護有料老人ホーム人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl特定施設入居者生活介護有料老人ホーム人員配置区分.Name = "lbl特定施設入居者生活介護有料老人ホーム人員配置区分"
        Me.lbl特定施設入居者生活介護有料老人ホーム人員配置区分.Text = "特定施設入居者生活介護有料老人ホーム人員配置区分"
        '
        'opt特定施設有料老人ホーム人員配置区分1
        '
        Me.opt特定施設有料老人ホーム人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt特定施設有料老人ホーム人員配置区分1.Name = "opt特定施設有料老人ホーム人員配置区分1"
        Me.opt特定施設有料老人ホーム人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設有料老人ホーム人員配置区分1.TabIndex = 227
        Me.opt特定施設有料老人ホーム人員配置区分1.TabStop = True
        Me.opt特定施設有料老人ホーム人員配置区分1.Text = "1"
        Me.opt特定施設有料老人ホーム人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt特定施設有料老人ホーム人員配置区分2
        '
        Me.opt特定施設有料老人ホーム人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt特定施設有料老人ホーム人員配置区分2.Name = "opt特定施設有料老人ホーム人員配置区分2"
        Me.opt特定施設有料老人ホーム人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設有料老人ホーム人員配置区分2.TabIndex = 228
        Me.opt特定施設有料老人ホーム人員配置区分2.TabStop = True
        Me.opt特定施設有料老人ホーム人員配置区分2.Text = "2"
        Me.opt特定施設有料老人ホーム人員配置区分2.UseVisualStyleBackColor = True
        '
        'Panel138
        '
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel138.Controls.Add(Me.lbl特定施設入居者生活介護有料老人ホーム人員配置区分)
        Me.Panel138.Controls.Add(Me.opt特定施設有料老人ホーム人員配置区分1)
        Me.Panel138.Controls.Add(Me.opt特定施設有料老人ホーム人員配置区分2)
        Me.Panel138.Enabled = False
        Me.Panel138.Location = New System.Drawing.Point(492, 8)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(476, 48)
        Me.Panel138.TabIndex = 229
        '
        'lbl特定施設入居者生活介護軽費老人ホーム人員配置区分
        '
        Me.lbl特定施設入居者生活介護軽費老人ホーム人員配置区分.AutoSize = True
        Me.lbl特定施設入居者生活介護軽費老人ホーム人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl特定施設入居者生活介護軽費老人ホーム人員配置区分.Name = "lbl特定施設入居者生活介護軽費老人ホーム人員配置区分"
        Me.lbl特定施設入居者生活介護軽費老人ホーム人員配置区分.Text = "特定施設入居者生活介護軽費老人ホーム人員配置区分"
        '
        'opt特定施設軽費老人ホーム人員配置区分1
        '
        Me.opt特定施設軽費老人ホーム人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt特定施設軽費老人ホーム人員配置区分1.Name = "opt特定施設軽費老人ホーム人員配置区分1"
        Me.opt特定施設軽費老人ホーム人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設軽費老人ホーム人員配置区分1.TabIndex = 230
        Me.opt特定施設軽費老人ホーム人員配置区分1.TabStop = True
        Me.opt特定施設軽費老人ホーム人員配置区分1.Text = "1"
        Me.opt特定施設軽費老人ホーム人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt特定施設軽費老人ホーム人員配置区分2
        '
        Me.opt特定施設軽費老人ホーム人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt特定施設軽費老人ホーム人員配置区分2.Name = "opt特定施設軽費老人ホーム人員配置区分2"
        Me.opt特定施設軽費老人ホーム人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設軽費老人ホーム人員配置区分2.TabIndex = 231
        Me.opt特定施設軽費老人ホーム人員配置区分2.TabStop = True
        Me.opt特定施設軽費老人ホーム人員配置区分2.Text = "2"
        Me.opt特定施設軽費老人ホーム人員配置区分2.UseVisualStyleBackColor = True
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.lbl特定施設入居者生活介護軽費老人ホーム人員配置区分)
        Me.Panel134.Controls.Add(Me.opt特定施設軽費老人ホーム人員配置区分1)
        Me.Panel134.Controls.Add(Me.opt特定施設軽費老人ホーム人員配置区分2)
        Me.Panel134.Enabled = False
        Me.Panel134.Location = New System.Drawing.Point(8, 62)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(476, 48)
        Me.Panel134.TabIndex = 232
        '
        'lbl特定施設入居者生活介護養護老人ホーム人員配置区分
        '
        Me.lbl特定施設入居者生活介護養護老人ホーム人員配置区分.AutoSize = True
        Me.lbl特定施設入居者生活介護養護老人ホーム人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl特定施設入居者生活介護養護老人ホーム人員配置区分.Name = "lbl特定施設入居者生活介護養護老人ホーム人員配置区分"
        Me.lbl特定施設入居者生活介護養護老人ホーム人員配置区分.Text = "特定施設入居者生活介護養護老人ホーム人員配置区分"
        '
        'opt特定施設養護老人ホーム人員配置区分
        '
        Me.opt特定施設養護老人ホーム人員配置区分.Location = New System.Drawing.Point(12, 22)
        Me.opt特定施設養護老人ホーム人員配置区分.Name = "opt特定施設養護老人ホーム人員配置区分"
        Me.opt特定施設養護老人ホーム人員配置区分.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設養護老人ホーム人員配置区分.TabIndex = 233
        Me.opt特定施設養護老人ホーム人員配置区分.TabStop = True
        Me.opt特定施設養護老人ホーム人員配置区分.Text = "1"
        Me.opt特定施設養護老人ホーム人員配置区分.UseVisualStyleBackColor = True
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.lbl特定施設入居者生活介護養護老人ホーム人員配置区分)
        Me.Panel124.Controls.Add(Me.opt特定施設養護老人ホーム人員配置区分)
        Me.Panel124.Enabled = False
        Me.Panel124.Location = New System.Drawing.Point(492, 62)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(476, 48)
        Me.Panel124.TabIndex = 234
        '
        'lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分
        '
        Me.lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分.AutoSize = True
        Me.lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分.Name = "lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分"
        Me.lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分.Text = "特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分"
        '
        'opt特定施設高齢者専用賃貸住宅人員配置区分1
        '
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分1.Name = "opt特定施設高齢者専用賃貸住宅人員配置区分1"
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分1.TabIndex = 235
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分1.TabStop = True
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分1.Text = "1"
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt特定施設高齢者専用賃貸住宅人員配置区分2
        '
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分2.Name = "opt特定施設高齢者専用賃貸住宅人員配置区分2"
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分2.TabIndex = 236
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分2.TabStop = True
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分2.Text = "2"
        Me.opt特定施設高齢者専用賃貸住宅人員配置区分2.UseVisualStyleBackColor = True
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分)
        Me.Panel132.Controls.Add(Me.opt特定施設高齢者専用賃貸住宅人員配置区分1)
        Me.Panel132.Controls.Add(Me.opt特定施設高齢者専用賃貸住宅人員配置区分2)
        Me.Panel132.Enabled = False
        Me.Panel132.Location = New System.Drawing.Point(8, 116)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(476, 48)
        Me.Panel132.TabIndex = 237
        '
        'lbl特定施設入居者生活介護機能訓練指導体制
        '
        Me.lbl特定施設入居者生活介護機能訓練指導体制.AutoSize = True
        Me.lbl特定施設入居者生活介護機能訓練指導体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl特定施設入居者生活介護機能訓練指導体制.Name = "lbl特定施設入居者生活介護機能訓練指導体制"
        Me.lbl特定施設入居者生活介護機能訓練指導体制.Text = "特定施設入居者生活介護機能訓練指導体制"
        '
        'opt特定施設機能訓練指導体制1
        '
        Me.opt特定施設機能訓練指導体制1.Location = New System.Drawing.Point(12, 22)
        Me.opt特定施設機能訓練指導体制1.Name = "opt特定施設機能訓練指導体制1"
        Me.opt特定施設機能訓練指導体制1.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設機能訓練指導体制1.TabIndex = 238
        Me.opt特定施設機能訓練指導体制1.TabStop = True
        Me.opt特定施設機能訓練指導体制1.Text = "1"
        Me.opt特定施設機能訓練指導体制1.UseVisualStyleBackColor = True
        '
        'opt特定施設機能訓練指導体制2
        '
        Me.opt特定施設機能訓練指導体制2.Location = New System.Drawing.Point(57, 22)
        Me.opt特定施設機能訓練指導体制2.Name = "opt特定施設機能訓練指導体制2"
        Me.opt特定施設機能訓練指導体制2.Size = New System.Drawing.Size(37, 20)
        Me.opt特定施設機能訓練指導体制2.TabIndex = 239
        Me.opt特定施設機能訓練指導体制2.TabStop = True
        Me.opt特定施設機能訓練指導体制2.Text = "2"
        Me.opt特定施設機能訓練指導体制2.UseVisualStyleBackColor = True
        '
        'Panel170
        '
        Me.Panel170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel170.Controls.Add(Me.lbl特定施設入居者生活介護機能訓練指導体制)
        Me.Panel170.Controls.Add(Me.opt特定施設機能訓練指導体制1)
        Me.Panel170.Controls.Add(Me.opt特定施設機能訓練指導体制2)
        Me.Panel170.Enabled = False
        Me.Panel170.Location = New System.Drawing.Point(492, 116)
        Me.Panel170.Name = "Panel170"
        Me.Panel170.Size = New System.Drawing.Size(476, 48)
        Me.Panel170.TabIndex = 240
        '
        'lbl介護老人福祉施設施設等の区分
        '
        Me.lbl介護老人福祉施設施設等の区分.AutoSize = True
        Me.lbl介護老人福祉施設施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護老人福祉施設施設等の区分.Name = "lbl介護老人福祉施設施設等の区分"
        Me.lbl介護老人福祉施設施設等の区分.Text = "介護老人福祉施設施設等の区分"
        '
        'opt介護老人福祉施設施設等の区分１
        '
        Me.opt介護老人福祉施設施設等の区分１.Location = New System.Drawing.Point(12, 22)
        Me.opt介護老人福祉施設施設等の区分１.Name = "opt介護老人福祉施設施設等の区分１"
        Me.opt介護老人福祉施設施設等の区分１.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉施設施設等の区分１.TabIndex = 241
        Me.opt介護老人福祉施設施設等の区分１.TabStop = True
        Me.opt介護老人福祉施設施設等の区分１.Text = "1"
        Me.opt介護老人福祉施設施設等の区分１.UseVisualStyleBackColor = True
        '
        'opt介護老人福祉施設施設等の区分2
        '
        Me.opt介護老人福祉施設施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護老人福祉施設施設等の区分2.Name = "opt介護老人福祉施設施設等の区分2"
        Me.opt介護老人福祉施設施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉施設施設等の区分2.TabIndex = 242
        Me.opt介護老人福祉施設施設等の区分2.TabStop = True
        Me.opt介護老人福祉施設施設等の区分2.Text = "2"
        Me.opt介護老人福祉施設施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt介護老人福祉施設施設等の区分3
        '
        Me.opt介護老人福祉施設施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt介護老人福祉施設施設等の区分3.Name = "opt介護老人福祉施設施設等の区分3"
        Me.opt介護老人福祉施設施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉施設施設等の区分3.TabIndex = 243
        Me.opt介護老人福祉施設施設等の区分3.TabStop = True
        Me.opt介護老人福祉施設施設等の区分3.Text = "3"
        Me.opt介護老人福祉施設施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt介護老人福祉施設施設等の区分4
        '
        Me.opt介護老人福祉施設施設等の区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt介護老人福祉施設施設等の区分4.Name = "opt介護老人福祉施設施設等の区分4"
        Me.opt介護老人福祉施設施設等の区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉施設施設等の区分4.TabIndex = 244
        Me.opt介護老人福祉施設施設等の区分4.TabStop = True
        Me.opt介護老人福祉施設施設等の区分4.Text = "4"
        Me.opt介護老人福祉施設施設等の区分4.UseVisualStyleBackColor = True
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.lbl介護老人福祉施設施設等の区分)
        Me.Panel154.Controls.Add(Me.opt介護老人福祉施設施設等の区分１)
        Me.Panel154.Controls.Add(Me.opt介護老人福祉施設施設等の区分2)
        Me.Panel154.Controls.Add(Me.opt介護老人福祉施設施設等の区分3)
        Me.Panel154.Controls.Add(Me.opt介護老人福祉施設施設等の区分4)
        Me.Panel154.Enabled = False
        Me.Panel154.Location = New System.Drawing.Point(8, 170)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(476, 48)
        Me.Panel154.TabIndex = 245
        '
        'lbl介護老人福祉施設機能訓練指導体制
        '
        Me.lbl介護老人福祉施設機能訓練指導体制.AutoSize = True
        Me.lbl介護老人福祉施設機能訓練指導体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護老人福祉施設機能訓練指導体制.Name = "lbl介護老人福祉施設機能訓練指導体制"
        Me.lbl介護老人福祉施設機能訓練指導体制.Text = "介護老人福祉施設機能訓練指導体制"
        '
        'opt介護老人福祉機能訓練指導体制1
        '
        Me.opt介護老人福祉機能訓練指導体制1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護老人福祉機能訓練指導体制1.Name = "opt介護老人福祉機能訓練指導体制1"
        Me.opt介護老人福祉機能訓練指導体制1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉機能訓練指導体制1.TabIndex = 246
        Me.opt介護老人福祉機能訓練指導体制1.TabStop = True
        Me.opt介護老人福祉機能訓練指導体制1.Text = "1"
        Me.opt介護老人福祉機能訓練指導体制1.UseVisualStyleBackColor = True
        '
        'opt介護老人福祉機能訓練指導体制2
        '
        Me.opt介護老人福祉機能訓練指導体制2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護老人福祉機能訓練指導体制2.Name = "opt介護老人福祉機能訓練指導体制2"
        Me.opt介護老人福祉機能訓練指導体制2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉機能訓練指導体制2.TabIndex = 247
        Me.opt介護老人福祉機能訓練指導体制2.TabStop = True
        Me.opt介護老人福祉機能訓練指導体制2.Text = "2"
        Me.opt介護老人福祉機能訓練指導体制2.UseVisualStyleBackColor = True
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.lbl介護老人福祉施設機能訓練指導体制)
        Me.Panel152.Controls.Add(Me.opt介護老人福祉機能訓練指導体制1)
        Me.Panel152.Controls.Add(Me.opt介護老人福祉機能訓練指導体制2)
        Me.Panel152.Enabled = False
        Me.Panel152.Location = New System.Drawing.Point(492, 170)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(476, 48)
        Me.Panel152.TabIndex = 248
        '
        'lbl介護老人福祉施設常勤専従医師配置
        '
        Me.lbl介護老人福祉施設常勤専従医師配置.AutoSize = True
        Me.lbl介護老人福祉施設常勤専従医師配置.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護老人福祉施設常勤専従医師配置.Name = "lbl介護老人福祉施設常勤専従医師配置"
        Me.lbl介護老人福祉施設常勤専従医師配置.Text = "介護老人福祉施設常勤専従医師配置"
        '
        'opt介護老人福祉常勤専従医師配置1
        '
        Me.opt介護老人福祉常勤専従医師配置1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護老人福祉常勤専従医師配置1.Name = "opt介護老人福祉常勤専従医師配置1"
        Me.opt介護老人福祉常勤専従医師配置1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉常勤専従医師配置1.TabIndex = 249
        Me.opt介護老人福祉常勤専従医師配置1.TabStop = True
        Me.opt介護老人福祉常勤専従医師配置1.Text = "1"
        Me.opt介護老人福祉常勤専従医師配置1.UseVisualStyleBackColor = True
        '
        'opt介護老人福祉常勤専従医師配置2
        '
        Me.opt介護老人福祉常勤専従医師配置2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護老人福祉常勤専従医師配置2.Name = "opt介護老人福祉常勤専従医師配置2"
        Me.opt介護老人福祉常勤専従医師配置2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉常勤専従医師配置2.TabIndex = 250
        Me.opt介護老人福祉常勤専従医師配置2.TabStop = True
        Me.opt介護老人福祉常勤専従医師配置2.Text = "2"
        Me.opt介護老人福祉常勤専従医師配置2.UseVisualStyleBackColor = True
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.lbl介護老人福祉施設常勤専従医師配置)
        Me.Panel150.Controls.Add(Me.opt介護老人福祉常勤専従医師配置1)
        Me.Panel150.Controls.Add(Me.opt介護老人福祉常勤専従医師配置2)
        Me.Panel150.Enabled = False
        Me.Panel150.Location = New System.Drawing.Point(8, 224)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(476, 48)
        Me.Panel150.TabIndex = 251
        '
        'lbl介護老人福祉施設精神科医師定期的療養指導
        '
        Me.lbl介護老人福祉施設精神科医師定期的療養指導.AutoSize = True
        Me.lbl介護老人福祉施設精神科医師定期的療養指導.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護老人福祉施設精神科医師定期的療養指導.Name = "lbl介護老人福祉施設精神科医師定期的療養指導"
        Me.lbl介護老人福祉施設精神科医師定期的療養指導.Text = "介護老人福祉施設精神科医師定期的療養指導"
        '
        'opt介護老人福祉精神科医師定期的療養指導1
        '
        Me.opt介護老人福祉精神科医師定期的療養指導1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護老人福祉精神科医師定期的療養指導1.Name = "opt介護老人福祉精神科医師定期的療養指導1"
        Me.opt介護老人福祉精神科医師定期的療養指導1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉精神科医師定期的療養指導1.TabIndex = 252
        Me.opt介護老人福祉精神科医師定期的療養指導1.TabStop = True
        Me.opt介護老人福祉精神科医師定期的療養指導1.Text = "1"
        Me.opt介護老人福祉精神科医師定期的療養指導1.UseVisualStyleBackColor = True
        '
        'opt介護老人福祉精神科医師定期的療養指導2
        '
        Me.opt介護老人福祉精神科医師定期的療養指導2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護老人福祉精神科医師定期的療養指導2.Name = "opt介護老人福祉精神科医師定期的療養指導2"
        Me.opt介護老人福祉精神科医師定期的療養指導2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉精神科医師定期的療養指導2.TabIndex = 253
        Me.opt介護老人福祉精神科医師定期的療養指導2.TabStop = True
        Me.opt介護老人福祉精神科医師定期的療養指導2.Text = "2"
        Me.opt介護老人福祉精神科医師定期的療養指導2.UseVisualStyleBackColor = True
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.lbl介護老人福祉施設精神科医師定期的療養指導)
        Me.Panel146.Controls.Add(Me.opt介護老人福祉精神科医師定期的療養指導1)
        Me.Panel146.Controls.Add(Me.opt介護老人福祉精神科医師定期的療養指導2)
        Me.Panel146.Enabled = False
        Me.Panel146.Location = New System.Drawing.Point(492, 224)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(476, 48)
        Me.Panel146.TabIndex = 254
        '
        'lbl介護老人福祉施設夜間勤務条件基準
        '
        Me.lbl介護老人福祉施設夜間勤務条件基準.AutoSize = True
        Me.lbl介護老人福祉施設夜間勤務条件基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護老人福祉施設夜間勤務条件基準.Name = "lbl介護老人福祉施設夜間勤務条件基準"
        Me.lbl介護老人福祉施設夜間勤務条件基準.Text = "介護老人福祉施設夜間勤務条件基準"
        '
        'opt介護老人福祉夜間勤務条件基準1
        '
        Me.opt介護老人福祉夜間勤務条件基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護老人福祉夜間勤務条件基準1.Name = "opt介護老人福祉夜間勤務条件基準1"
        Me.opt介護老人福祉夜間勤務条件基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉夜間勤務条件基準1.TabIndex = 255
        Me.opt介護老人福祉夜間勤務条件基準1.TabStop = True
        Me.opt介護老人福祉夜間勤務条件基準1.Text = "1"
        Me.opt介護老人福祉夜間勤務条件基準1.UseVisualStyleBackColor = True
        '
        'opt介護老人福祉夜間勤務条件基準2
        '
        Me.opt介護老人福祉夜間勤務条件基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護老人福祉夜間勤務条件基準2.Name = "opt介護老人福祉夜間勤務条件基準2"
        Me.opt介護老人福祉夜間勤務条件基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人福祉夜間勤務条件基準2.TabIndex = 256
        Me.opt介護老人福祉夜間勤務条件基準2.TabStop = True
        Me.opt介護老人福祉夜間勤務条件基準2.Text = "2"
        Me.opt介護老人福祉夜間勤務条件基準2.UseVisualStyleBackColor = True
        '
        'Panel148
        '
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel148.Controls.Add(Me.lbl介護老人福祉施設夜間勤務条件基準)
        Me.Panel148.Controls.Add(Me.opt介護老人福祉夜間勤務条件基準1)
        Me.Panel148.Controls.Add(Me.opt介護老人福祉夜間勤務条件基準2)
        Me.Panel148.Enabled = False
        Me.Panel148.Location = New System.Drawing.Point(8, 278)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(476, 48)
        Me.Panel148.TabIndex = 257
        '
        'lbl介護老人保健施設施設等の区分
        '
        Me.lbl介護老人保健施設施設等の区分.AutoSize = True
        Me.lbl介護老人保健施設施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護老人保健施設施設等の区分.Name = "lbl介護老人保健施設施設等の区分"
        Me.lbl介護老人保健施設施設等の区分.Text = "介護老人保健施設施設等の区分"
        '
        'opt介護老人保健施設施設等の区分1
        '
        Me.opt介護老人保健施設施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護老人保健施設施設等の区分1.Name = "opt介護老人保健施設施設等の区分1"
        Me.opt介護老人保健施設施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設施設等の区分1.TabIndex = 258
        Me.opt介護老人保健施設施設等の区分1.TabStop = True
        Me.opt介護老人保健施設施設等の区分1.Text = "1"
        Me.opt介護老人保健施設施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt介護老人保健施設施設等の区分2
        '
        Me.opt介護老人保健施設施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護老人保健施設施設等の区分2.Name = "opt介護老人保健施設施設等の区分2"
        Me.opt介護老人保健施設施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設施設等の区分2.TabIndex = 259
        Me.opt介護老人保健施設施設等の区分2.TabStop = True
        Me.opt介護老人保健施設施設等の区分2.Text = "2"
        Me.opt介護老人保健施設施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt介護老人保健施設施設等の区分3
        '
        Me.opt介護老人保健施設施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt介護老人保健施設施設等の区分3.Name = "opt介護老人保健施設施設等の区分3"
        Me.opt介護老人保健施設施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設施設等の区分3.TabIndex = 260
        Me.opt介護老人保健施設施設等の区分3.TabStop = True
        Me.opt介護老人保健施設施設等の区分3.Text = "3"
        Me.opt介護老人保健施設施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt介護老人保健施設施設等の区分4
        '
        Me.opt介護老人保健施設施設等の区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt介護老人保健施設施設等の区分4.Name = "opt介護老人保健施設施設等の区分4"
        Me.opt介護老人保健施設施設等の区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設施設等の区分4.TabIndex = 261
        Me.opt介護老人保健施設施設等の区分4.TabStop = True
        Me.opt介護老人保健施設施設等の区分4.Text = "4"
        Me.opt介護老人保健施設施設等の区分4.UseVisualStyleBackColor = True
        '
        'opt介護老人保健施設施設等の区分5
        '
        Me.opt介護老人保健施設施設等の区分5.Location = New System.Drawing.Point(192, 22)
        Me.opt介護老人保健施設施設等の区分5.Name = "opt介護老人保健施設施設等の区分5"
        Me.opt介護老人保健施設施設等の区分5.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設施設等の区分5.TabIndex = 262
        Me.opt介護老人保健施設施設等の区分5.TabStop = True
        Me.opt介護老人保健施設施設等の区分5.Text = "5"
        Me.opt介護老人保健施設施設等の区分5.UseVisualStyleBackColor = True
        '
        'opt介護老人保健施設施設等の区分6
        '
        Me.opt介護老人保健施設施設等の区分6.Location = New System.Drawing.Point(237, 22)
        Me.opt介護老人保健施設施設等の区分6.Name = "opt介護老人保健施設施設等の区分6"
        Me.opt介護老人保健施設施設等の区分6.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設施設等の区分6.TabIndex = 263
        Me.opt介護老人保健施設施設等の区分6.TabStop = True
        Me.opt介護老人保健施設施設等の区分6.Text = "6"
        Me.opt介護老人保健施設施設等の区分6.UseVisualStyleBackColor = True
        '
        'Panel166
        '
        Me.Panel166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel166.Controls.Add(Me.lbl介護老人保健施設施設等の区分)
        Me.Panel166.Controls.Add(Me.opt介護老人保健施設施設等の区分1)
        Me.Panel166.Controls.Add(Me.opt介護老人保健施設施設等の区分2)
        Me.Panel166.Controls.Add(Me.opt介護老人保健施設施設等の区分3)
        Me.Panel166.Controls.Add(Me.opt介護老人保健施設施設等の区分4)
        Me.Panel166.Controls.Add(Me.opt介護老人保健施設施設等の区分5)
        Me.Panel166.Controls.Add(Me.opt介護老人保健施設施設等の区分6)
        Me.Panel166.Enabled = False
        Me.Panel166.Location = New System.Drawing.Point(492, 278)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(476, 48)
        Me.Panel166.TabIndex = 264
        '
        'lbl介護老人保健施設リハビリの加算の状況
        '
        Me.lbl介護老人保健施設リハビリの加算の状況.AutoSize = True
        Me.lbl介護老人保健施設リハビリの加算の状況.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護老人保健施設リハビリの加算の状況.Name = "lbl介護老人保健施設リハビリの加算の状況"
        Me.lbl介護老人保健施設リハビリの加算の状況.Text = "介護老人保健施設リハビリの加算の状況"
        '
        'opt介護老人保健施設リハビリ体制1
        '
        Me.opt介護老人保健施設リハビリ体制1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護老人保健施設リハビリ体制1.Name = "opt介護老人保健施設リハビリ体制1"
        Me.opt介護老人保健施設リハビリ体制1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設リハビリ体制1.TabIndex = 265
        Me.opt介護老人保健施設リハビリ体制1.TabStop = True
        Me.opt介護老人保健施設リハビリ体制1.Text = "1"
        Me.opt介護老人保健施設リハビリ体制1.UseVisualStyleBackColor = True
        '
        'opt介護老人保健施設リハビリ体制2
        '
        Me.opt介護老人保健施設リハビリ体制2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護老人保健施設リハビリ体制2.Name = "opt介護老人保健施設リハビリ体制2"
        Me.opt介護老人保健施設リハビリ体制2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設リハビリ体制2.TabIndex = 266
        Me.opt介護老人保健施設リハビリ体制2.TabStop = True
        Me.opt介護老人保健施設リハビリ体制2.Text = "2"
        Me.opt介護老人保健施設リハビリ体制2.UseVisualStyleBackColor = True
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.lbl介護老人保健施設リハビリの加算の状況)
        Me.Panel162.Controls.Add(Me.opt介護老人保健施設リハビリ体制1)
        Me.Panel162.Controls.Add(Me.opt介護老人保健施設リハビリ体制2)
        Me.Panel162.Enabled = False
        Me.Panel162.Location = New System.Drawing.Point(8, 332)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(476, 48)
        Me.Panel162.TabIndex = 267
        '
        'lbl介護老人保健施設痴呆専門棟
        '
        Me.lbl介護老人保健施設痴呆専門棟.AutoSize = True
        Me.lbl介護老人保健施設痴呆専門棟.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護老人保健施設痴呆専門棟.Name = "lbl介護老人保健施設痴呆専門棟"
        Me.lbl介護老人保健施設痴呆専門棟.Text = "介護老人保健施設痴呆専門棟"
        '
        'opt介護老人保健施設認知症専門棟1
        '
        Me.opt介護老人保健施設認知症専門棟1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護老人保健施設認知症専門棟1.Name = "opt介護老人保健施設認知症専門棟1"
        Me.opt介護老人保健施設認知症専門棟1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設認知症専門棟1.TabIndex = 268
        Me.opt介護老人保健施設認知症専門棟1.TabStop = True
        Me.opt介護老人保健施設認知症専門棟1.Text = "1"
        Me.opt介護老人保健施設認知症専門棟1.UseVisualStyleBackColor = True
        '
        'opt介護老人保健施設認知症専門棟2
        '
        Me.opt介護老人保健施設認知症専門棟2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護老人保健施設認知症専門棟2.Name = "opt介護老人保健施設認知症専門棟2"
        Me.opt介護老人保健施設認知症専門棟2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護老人保健施設認知症専門棟2.TabIndex = 269
        Me.opt介護老人保健施設認知症専門棟2.TabStop = True
        Me.opt介護老人保健施設認知症専門棟2.Text = "2"
        Me.opt介護老人保健施設認知症専門棟2.UseVisualStyleBackColor = True
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.lbl介護老人保健施設痴呆専門棟)
        Me.Panel158.Controls.Add(Me.opt介護老人保健施設認知症専門棟1)
        Me.Panel158.Controls.Add(Me.opt介護老人保健施設認知症専門棟2)
        Me.Panel158.Enabled = False
        Me.Panel158.Location = New System.Drawing.Point(492, 332)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(476, 48)
        Me.Panel158.TabIndex = 270
        '
        'lbl居宅介護支援特別地域加算
        '
        Me.lbl居宅介護支援特別地域加算.AutoSize = True
        Me.lbl居宅介護支援特別地域加算.Location = New System.Drawing.Point(4, 4)
        Me.lbl居宅介護支援特別地域加算.Name = "lbl居宅介護支援特別地域加算"
        Me.lbl居宅介護支援特別地域加算.Text = "居宅介護支援特別地域加算"
        '
        'opt居宅介護支援特別地域加算1
        '
        Me.opt居宅介護支援特別地域加算1.Location = New System.Drawing.Point(12, 22)
        Me.opt居宅介護支援特別地域加算1.Name = "opt居宅介護支援特別地域加算1"
        Me.opt居宅介護支援特別地域加算1.Size = New System.Drawing.Size(37, 20)
        Me.opt居宅介護支援特別地域加算1.TabIndex = 271
        Me.opt居宅介護支援特別地域加算1.TabStop = True
        Me.opt居宅介護支援特別地域加算1.Text = "1"
        Me.opt居宅介護支援特別地域加算1.UseVisualStyleBackColor = True
        '
        'opt居宅介護支援特別地域加算2
        '
        Me.opt居宅介護支援特別地域加算2.Location = New System.Drawing.Point(57, 22)
        Me.opt居宅介護支援特別地域加算2.Name = "opt居宅介護支援特別地域加算2"
        Me.opt居宅介護支援特別地域加算2.Size = New System.Drawing.Size(37, 20)
        Me.opt居宅介護支援特別地域加算2.TabIndex = 272
        Me.opt居宅介護支援特別地域加算2.TabStop = True
        Me.opt居宅介護支援特別地域加算2.Text = "2"
        Me.opt居宅介護支援特別地域加算2.UseVisualStyleBackColor = True
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.lbl居宅介護支援特別地域加算)
        Me.Panel161.Controls.Add(Me.opt居宅介護支援特別地域加算1)
        Me.Panel161.Controls.Add(Me.opt居宅介護支援特別地域加算2)
        Me.Panel161.Enabled = False
        Me.Panel161.Location = New System.Drawing.Point(8, 386)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(476, 48)
        Me.Panel161.TabIndex = 273
        '
        'lbl介護療養型医療施設施設等の区分
        '
        Me.lbl介護療養型医療施設施設等の区分.AutoSize = True
        Me.lbl介護療養型医療施設施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型医療施設施設等の区分.Name = "lbl介護療養型医療施設施設等の区分"
        Me.lbl介護療養型医療施設施設等の区分.Text = "介護療養型医療施設施設等の区分"
        '
        'opt介護療養型医療施設施設等の区分1
        '
        Me.opt介護療養型医療施設施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設施設等の区分1.Name = "opt介護療養型医療施設施設等の区分1"
        Me.opt介護療養型医療施設施設等の区分1.Size = New System.Drawing.Size(89, 20)
        Me.opt介護療養型医療施設施設等の区分1.TabIndex = 274
        Me.opt介護療養型医療施設施設等の区分1.TabStop = True
        Me.opt介護療養型医療施設施設等の区分1.Text = "1 療養型"
        Me.opt介護療養型医療施設施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設施設等の区分2
        '
        Me.opt介護療養型医療施設施設等の区分2.Location = New System.Drawing.Point(109, 22)
        Me.opt介護療養型医療施設施設等の区分2.Name = "opt介護療養型医療施設施設等の区分2"
        Me.opt介護療養型医療施設施設等の区分2.Size = New System.Drawing.Size(102, 20)
        Me.opt介護療養型医療施設施設等の区分2.TabIndex = 275
        Me.opt介護療養型医療施設施設等の区分2.TabStop = True
        Me.opt介護療養型医療施設施設等の区分2.Text = "2 診療所型"
        Me.opt介護療養型医療施設施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設施設等の区分3
        '
        Me.opt介護療養型医療施設施設等の区分3.Location = New System.Drawing.Point(219, 22)
        Me.opt介護療養型医療施設施設等の区分3.Name = "opt介護療養型医療施設施設等の区分3"
        Me.opt介護療養型医療施設施設等の区分3.Size = New System.Drawing.Size(128, 20)
        Me.opt介護療養型医療施設施設等の区分3.TabIndex = 276
        Me.opt介護療養型医療施設施設等の区分3.TabStop = True
        Me.opt介護療養型医療施設施設等の区分3.Text = "3 認知症疾患型"
        Me.opt介護療養型医療施設施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設施設等の区分4
        '
        Me.opt介護療養型医療施設施設等の区分4.Location = New System.Drawing.Point(355, 22)
        Me.opt介護療養型医療施設施設等の区分4.Name = "opt介護療養型医療施設施設等の区分4"
        Me.opt介護療養型医療施設施設等の区分4.Size = New System.Drawing.Size(193, 20)
        Me.opt介護療養型医療施設施設等の区分4.TabIndex = 277
        Me.opt介護療養型医療施設施設等の区分4.TabStop = True
        Me.opt介護療養型医療施設施設等の区分4.Text = "4 ユニット型認知症疾患型"
        Me.opt介護療養型医療施設施設等の区分4.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設施設等の区分5
        '
        Me.opt介護療養型医療施設施設等の区分5.Location = New System.Drawing.Point(556, 22)
        Me.opt介護療養型医療施設施設等の区分5.Name = "opt介護療養型医療施設施設等の区分5"
        Me.opt介護療養型医療施設施設等の区分5.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設施設等の区分5.TabIndex = 278
        Me.opt介護療養型医療施設施設等の区分5.TabStop = True
        Me.opt介護療養型医療施設施設等の区分5.Text = "5"
        Me.opt介護療養型医療施設施設等の区分5.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設施設等の区分6
        '
        Me.opt介護療養型医療施設施設等の区分6.Location = New System.Drawing.Point(601, 22)
        Me.opt介護療養型医療施設施設等の区分6.Name = "opt介護療養型医療施設施設等の区分6"
        Me.opt介護療養型医療施設施設等の区分6.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設施設等の区分6.TabIndex = 279
        Me.opt介護療養型医療施設施設等の区分6.TabStop = True
        Me.opt介護療養型医療施設施設等の区分6.Text = "6"
        Me.opt介護療養型医療施設施設等の区分6.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設施設等の区分7
        '
        Me.opt介護療養型医療施設施設等の区分7.Location = New System.Drawing.Point(646, 22)
        Me.opt介護療養型医療施設施設等の区分7.Name = "opt介護療養型医療施設施設等の区分7"
        Me.opt介護療養型医療施設施設等の区分7.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設施設等の区分7.TabIndex = 280
        Me.opt介護療養型医療施設施設等の区分7.TabStop = True
        Me.opt介護療養型医療施設施設等の区分7.Text = "7"
        Me.opt介護療養型医療施設施設等の区分7.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設施設等の区分8
        '
        Me.opt介護療養型医療施設施設等の区分8.Location = New System.Drawing.Point(691, 22)
        Me.opt介護療養型医療施設施設等の区分8.Name = "opt介護療養型医療施設施設等の区分8"
        Me.opt介護療養型医療施設施設等の区分8.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設施設等の区分8.TabIndex = 281
        Me.opt介護療養型医療施設施設等の区分8.TabStop = True
        Me.opt介護療養型医療施設施設等の区分8.Text = "8"
        Me.opt介護療養型医療施設施設等の区分8.UseVisualStyleBackColor = True
        '
        'Panel218
        '
        Me.Panel218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel218.Controls.Add(Me.lbl介護療養型医療施設施設等の区分)
        Me.Panel218.Controls.Add(Me.opt介護療養型医療施設施設等の区分1)
        Me.Panel218.Controls.Add(Me.opt介護療養型医療施設施設等の区分2)
        Me.Panel218.Controls.Add(Me.opt介護療養型医療施設施設等の区分3)
        Me.Panel218.Controls.Add(Me.opt介護療養型医療施設施設等の区分4)
        Me.Panel218.Controls.Add(Me.opt介護療養型医療施設施設等の区分5)
        Me.Panel218.Controls.Add(Me.opt介護療養型医療施設施設等の区分6)
        Me.Panel218.Controls.Add(Me.opt介護療養型医療施設施設等の区分7)
        Me.Panel218.Controls.Add(Me.opt介護療養型医療施設施設等の区分8)
        Me.Panel218.Location = New System.Drawing.Point(8, 8)
        Me.Panel218.Name = "Panel218"
        Me.Panel218.Size = New System.Drawing.Size(960, 48)
        Me.Panel218.TabIndex = 282
        '
        'lbl介護療養型医療施設病院療養型人員配置区分
        '
        Me.lbl介護療養型医療施設病院療養型人員配置区分.AutoSize = True
        Me.lbl介護療養型医療施設病院療養型人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型医療施設病院療養型人員配置区分.Name = "lbl介護療養型医療施設病院療養型人員配置区分"
        Me.lbl介護療養型医療施設病院療養型人員配置区分.Text = "介護療養型医療施設病院療養型人員配置区分"
        '
        'opt介護療養型医療施設療養型人員配置区分1
        '
        Me.opt介護療養型医療施設療養型人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設療養型人員配置区分1.Name = "opt介護療養型医療施設療養型人員配置区分1"
        Me.opt介護療養型医療施設療養型人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型人員配置区分1.TabIndex = 283
        Me.opt介護療養型医療施設療養型人員配置区分1.TabStop = True
        Me.opt介護療養型医療施設療養型人員配置区分1.Text = "1"
        Me.opt介護療養型医療施設療養型人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型人員配置区分2
        '
        Me.opt介護療養型医療施設療養型人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護療養型医療施設療養型人員配置区分2.Name = "opt介護療養型医療施設療養型人員配置区分2"
        Me.opt介護療養型医療施設療養型人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型人員配置区分2.TabIndex = 284
        Me.opt介護療養型医療施設療養型人員配置区分2.TabStop = True
        Me.opt介護療養型医療施設療養型人員配置区分2.Text = "2"
        Me.opt介護療養型医療施設療養型人員配置区分2.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型人員配置区分3
        '
        Me.opt介護療養型医療施設療養型人員配置区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt介護療養型医療施設療養型人員配置区分3.Name = "opt介護療養型医療施設療養型人員配置区分3"
        Me.opt介護療養型医療施設療養型人員配置区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型人員配置区分3.TabIndex = 285
        Me.opt介護療養型医療施設療養型人員配置区分3.TabStop = True
        Me.opt介護療養型医療施設療養型人員配置区分3.Text = "3"
        Me.opt介護療養型医療施設療養型人員配置区分3.UseVisualStyleBackColor = True
        '
        'Panel200
        '
        Me.Panel200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel200.Controls.Add(Me.lbl介護療養型医療施設病院療養型人員配置区分)
        Me.Panel200.Controls.Add(Me.opt介護療養型医療施設療養型人員配置区分1)
        Me.Panel200.Controls.Add(Me.opt介護療養型医療施設療養型人員配置区分2)
        Me.Panel200.Controls.Add(Me.opt介護療養型医療施設療養型人員配置区分3)
        Me.Panel200.Enabled = False
        Me.Panel200.Location = New System.Drawing.Point(8, 62)
        Me.Panel200.Name = "Panel200"
        Me.Panel200.Size = New System.Drawing.Size(476, 48)
        Me.Panel200.TabIndex = 286
        '
        'lbl介護療養型医療施設療養型環境基準
        '
        Me.lbl介護療養型医療施設療養型環境基準.AutoSize = True
        Me.lbl介護療養型医療施設療養型環境基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型医療施設療養型環境基準.Name = "lbl介護療養型医療施設療養型環境基準"
        Me.lbl介護療養型医療施設療養型環境基準.Text = "介護療養型医療施設療養型環境基準"
        '
        'opt介護療養型医療施設療養型療養環境基準1
        '
        Me.opt介護療養型医療施設療養型療養環境基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設療養型療養環境基準1.Name = "opt介護療養型医療施設療養型療養環境基準1"
        Me.opt介護療養型医療施設療養型療養環境基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型療養環境基準1.TabIndex = 287
        Me.opt介護療養型医療施設療養型療養環境基準1.TabStop = True
        Me.opt介護療養型医療施設療養型療養環境基準1.Text = "1"
        Me.opt介護療養型医療施設療養型療養環境基準1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型療養環境基準2
        '
        Me.opt介護療養型医療施設療養型療養環境基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護療養型医療施設療養型療養環境基準2.Name = "opt介護療養型医療施設療養型療養環境基準2"
        Me.opt介護療養型医療施設療養型療養環境基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型療養環境基準2.TabIndex = 288
        Me.opt介護療養型医療施設療養型療養環境基準2.TabStop = True
        Me.opt介護療養型医療施設療養型療養環境基準2.Text = "2"
        Me.opt介護療養型医療施設療養型療養環境基準2.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型療養環境基準3
        '
        Me.opt介護療養型医療施設療養型療養環境基準3.Location = New System.Drawing.Point(102, 22)
        Me.opt介護療養型医療施設療養型療養環境基準3.Name = "opt介護療養型医療施設療養型療養環境基準3"
        Me.opt介護療養型医療施設療養型療養環境基準3.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型療養環境基準3.TabIndex = 289
        Me.opt介護療養型医療施設療養型療養環境基準3.TabStop = True
        Me.opt介護療養型医療施設療養型療養環境基準3.Text = "3"
        Me.opt介護療養型医療施設療養型療養環境基準3.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型療養環境基準4
        '
        Me.opt介護療養型医療施設療養型療養環境基準4.Location = New System.Drawing.Point(147, 22)
        Me.opt介護療養型医療施設療養型療養環境基準4.Name = "opt介護療養型医療施設療養型療養環境基準4"
        Me.opt介護療養型医療施設療養型療養環境基準4.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型療養環境基準4.TabIndex = 290
        Me.opt介護療養型医療施設療養型療養環境基準4.TabStop = True
        Me.opt介護療養型医療施設療養型療養環境基準4.Text = "4"
        Me.opt介護療養型医療施設療養型療養環境基準4.UseVisualStyleBackColor = True
        '
        'Panel198
        '
        Me.Panel198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel198.Controls.Add(Me.lbl介護療養型医療施設療養型環境基準)
        Me.Panel198.Controls.Add(Me.opt介護療養型医療施設療養型療養環境基準1)
        Me.Panel198.Controls.Add(Me.opt介護療養型医療施設療養型療養環境基準2)
        Me.Panel198.Controls.Add(Me.opt介護療養型医療施設療養型療養環境基準3)
        Me.Panel198.Controls.Add(Me.opt介護療養型医療施設療養型療養環境基準4)
        Me.Panel198.Enabled = False
        Me.Panel198.Location = New System.Drawing.Point(492, 62)
        Me.Panel198.Name = "Panel198"
        Me.Panel198.Size = New System.Drawing.Size(476, 48)
        Me.Panel198.TabIndex = 291
        '
        'lbl介護療養型医療施設療養型医師の配置基準
        '
        Me.lbl介護療養型医療施設療養型医師の配置基準.AutoSize = True
        Me.lbl介護療養型医療施設療養型医師の配置基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型医療施設療養型医師の配置基準.Name = "lbl介護療養型医療施設療養型医師の配置基準"
        Me.lbl介護療養型医療施設療養型医師の配置基準.Text = "介護療養型医療施設療養型医師の配置基準"
        '
        'opt介護療養型医療施設療養型医師の配置基準1
        '
        Me.opt介護療養型医療施設療養型医師の配置基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設療養型医師の配置基準1.Name = "opt介護療養型医療施設療養型医師の配置基準1"
        Me.opt介護療養型医療施設療養型医師の配置基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型医師の配置基準1.TabIndex = 292
        Me.opt介護療養型医療施設療養型医師の配置基準1.TabStop = True
        Me.opt介護療養型医療施設療養型医師の配置基準1.Text = "1"
        Me.opt介護療養型医療施設療養型医師の配置基準1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型医師の配置基準2
        '
        Me.opt介護療養型医療施設療養型医師の配置基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護療養型医療施設療養型医師の配置基準2.Name = "opt介護療養型医療施設療養型医師の配置基準2"
        Me.opt介護療養型医療施設療養型医師の配置基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型医師の配置基準2.TabIndex = 293
        Me.opt介護療養型医療施設療養型医師の配置基準2.TabStop = True
        Me.opt介護療養型医療施設療養型医師の配置基準2.Text = "2"
        Me.opt介護療養型医療施設療養型医師の配置基準2.UseVisualStyleBackColor = True
        '
        'Panel196
        '
        Me.Panel196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel196.Controls.Add(Me.lbl介護療養型医療施設療養型医師の配置基準)
        Me.Panel196.Controls.Add(Me.opt介護療養型医療施設療養型医師の配置基準1)
        Me.Panel196.Controls.Add(Me.opt介護療養型医療施設療養型医師の配置基準2)
        Me.Panel196.Enabled = False
        Me.Panel196.Location = New System.Drawing.Point(8, 116)
        Me.Panel196.Name = "Panel196"
        Me.Panel196.Size = New System.Drawing.Size(476, 48)
        Me.Panel196.TabIndex = 294
        '
        'lbl介護療養型医療施設療養型夜間勤務条件基準
        '
        Me.lbl介護療養型医療施設療養型夜間勤務条件基準.AutoSize = True
        Me.lbl介護療養型医療施設療養型夜間勤務条件基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型医療施設療養型夜間勤務条件基準.Name = "lbl介護療養型医療施設療養型夜間勤務条件基準"
        Me.lbl介護療養型医療施設療養型夜間勤務条件基準.Text = "介護療養型医療施設療養型夜間勤務条件基準"
        '
        'opt介護療養型医療施設療養型夜間勤務条件基準1
        '
        Me.opt介護療養型医療施設療養型夜間勤務条件基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準1.Name = "opt介護療養型医療施設療養型夜間勤務条件基準1"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準1.TabIndex = 295
        Me.opt介護療養型医療施設療養型夜間勤務条件基準1.TabStop = True
        Me.opt介護療養型医療施設療養型夜間勤務条件基準1.Text = "1"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型夜間勤務条件基準2
        '
        Me.opt介護療養型医療施設療養型夜間勤務条件基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準2.Name = "opt介護療養型医療施設療養型夜間勤務条件基準2"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準2.TabIndex = 296
        Me.opt介護療養型医療施設療養型夜間勤務条件基準2.TabStop = True
        Me.opt介護療養型医療施設療養型夜間勤務条件基準2.Text = "2"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準2.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型夜間勤務条件基準3
        '
        Me.opt介護療養型医療施設療養型夜間勤務条件基準3.Location = New System.Drawing.Point(102, 22)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準3.Name = "opt介護療養型医療施設療養型夜間勤務条件基準3"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準3.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準3.TabIndex = 297
        Me.opt介護療養型医療施設療養型夜間勤務条件基準3.TabStop = True
        Me.opt介護療養型医療施設療養型夜間勤務条件基準3.Text = "3"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準3.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型夜間勤務条件基準4
        '
        Me.opt介護療養型医療施設療養型夜間勤務条件基準4.Location = New System.Drawing.Point(147, 22)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準4.Name = "opt介護療養型医療施設療養型夜間勤務条件基準4"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準4.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準4.TabIndex = 298
        Me.opt介護療養型医療施設療養型夜間勤務条件基準4.TabStop = True
        Me.opt介護療養型医療施設療養型夜間勤務条件基準4.Text = "4"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準4.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型夜間勤務条件基準5
        '
        Me.opt介護療養型医療施設療養型夜間勤務条件基準5.Location = New System.Drawing.Point(192, 22)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準5.Name = "opt介護療養型医療施設療養型夜間勤務条件基準5"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準5.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準5.TabIndex = 299
        Me.opt介護療養型医療施設療養型夜間勤務条件基準5.TabStop = True
        Me.opt介護療養型医療施設療養型夜間勤務条件基準5.Text = "5"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準5.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設療養型夜間勤務条件基準6
        '
        Me.opt介護療養型医療施設療養型夜間勤務条件基準6.Location = New System.Drawing.Point(237, 22)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準6.Name = "opt介護療養型医療施設療養型夜間勤務条件基準6"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準6.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設療養型夜間勤務条件基準6.TabIndex = 300
        Me.opt介護療養型医療施設療養型夜間勤務条件基準6.TabStop = True
        Me.opt介護療養型医療施設療養型夜間勤務条件基準6.Text = "6"
        Me.opt介護療養型医療施設療養型夜間勤務条件基準6.UseVisualStyleBackColor = True
        '
        'Panel190
        '
        Me.Panel190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel190.Controls.Add(Me.lbl介護療養型医療施設療養型夜間勤務条件基準)
        Me.Panel190.Controls.Add(Me.opt介護療養型医療施設療養型夜間勤務条件基準1)
        Me.Panel190.Controls.Add(Me.opt介護療養型医療施設療養型夜間勤務条件基準2)
        Me.Panel190.Controls.Add(Me.opt介護療養型医療施設療養型夜間勤務条件基準3)
        Me.Panel190.Controls.Add(Me.opt介護療養型医療施設療養型夜間勤務条件基準4)
        Me.Panel190.Controls.Add(Me.opt介護療養型医療施設療養型夜間勤務条件基準5)
        Me.Panel190.Controls.Add(Me.opt介護療養型医療施設療養型夜間勤務条件基準6)
        Me.Panel190.Enabled = False
        Me.Panel190.Location = New System.Drawing.Point(492, 116)
        Me.Panel190.Name = "Panel190"
        Me.Panel190.Size = New System.Drawing.Size(476, 48)
        Me.Panel190.TabIndex = 301
        '
        'lbl介護療養型医療施設診療所型人員配置区分
        '
        Me.lbl介護療養型医療施設診療所型人員配置区分.AutoSize = True
        Me.lbl介護療養型医療施設診療所型人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型医療施設診療所型人員配置区分.Name = "lbl介護療養型医療施設診療所型人員配置区分"
        Me.lbl介護療養型医療施設診療所型人員配置区分.Text = "介護療養型医療施設診療所型人員配置区分"
        '
        'opt介護療養型医療施設診療所型人員配置区分1
        '
        Me.opt介護療養型医療施設診療所型人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設診療所型人員配置区分1.Name = "opt介護療養型医療施設診療所型人員配置区分1"
        Me.opt介護療養型医療施設診療所型人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設診療所型人員配置区分1.TabIndex = 302
        Me.opt介護療養型医療施設診療所型人員配置区分1.TabStop = True
        Me.opt介護療養型医療施設診療所型人員配置区分1.Text = "1"
        Me.opt介護療養型医療施設診療所型人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設診療所型人員配置区分2
        '
        Me.opt介護療養型医療施設診療所型人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護療養型医療施設診療所型人員配置区分2.Name = "opt介護療養型医療施設診療所型人員配置区分2"
        Me.opt介護療養型医療施設診療所型人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設診療所型人員配置区分2.TabIndex = 303
        Me.opt介護療養型医療施設診療所型人員配置区分2.TabStop = True
        Me.opt介護療養型医療施設診療所型人員配置区分2.Text = "2"
        Me.opt介護療養型医療施設診療所型人員配置区分2.UseVisualStyleBackColor = True
        '
        'Panel186
        '
        Me.Panel186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel186.Controls.Add(Me.lbl介護療養型医療施設診療所型人員配置区分)
        Me.Panel186.Controls.Add(Me.opt介護療養型医療施設診療所型人員配置区分1)
        Me.Panel186.Controls.Add(Me.opt介護療養型医療施設診療所型人員配置区分2)
        Me.Panel186.Enabled = False
        Me.Panel186.Location = New System.Drawing.Point(8, 170)
        Me.Panel186.Name = "Panel186"
        Me.Panel186.Size = New System.Drawing.Size(476, 48)
        Me.Panel186.TabIndex = 304
        '
        'lbl介護療養型診療所施設療養型環境基準
        '
        Me.lbl介護療養型診療所施設療養型環境基準.AutoSize = True
        Me.lbl介護療養型診療所施設療養型環境基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型診療所施設療養型環境基準.Name = "lbl介護療養型診療所施設療養型環境基準"
        Me.lbl介護療養型診療所施設療養型環境基準.Text = "介護療養型診療所施設療養型環境基準"
        '
        'opt介護療養型医療施設診療所型療養環境基準1
        '
        Me.opt介護療養型医療施設診療所型療養環境基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設診療所型療養環境基準1.Name = "opt介護療養型医療施設診療所型療養環境基準1"
        Me.opt介護療養型医療施設診療所型療養環境基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設診療所型療養環境基準1.TabIndex = 305
        Me.opt介護療養型医療施設診療所型療養環境基準1.TabStop = True
        Me.opt介護療養型医療施設診療所型療養環境基準1.Text = "1"
        Me.opt介護療養型医療施設診療所型療養環境基準1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設診療所型療養環境基準2
        '
        Me.opt介護療養型医療施設診療所型療養環境基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護療養型医療施設診療所型療養環境基準2.Name = "opt介護療養型医療施設診療所型療養環境基準2"
        Me.opt介護療養型医療施設診療所型療養環境基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設診療所型療養環境基準2.TabIndex = 306
        Me.opt介護療養型医療施設診療所型療養環境基準2.TabStop = True
        Me.opt介護療養型医療施設診療所型療養環境基準2.Text = "2"
        Me.opt介護療養型医療施設診療所型療養環境基準2.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設診療所型療養環境基準3
        '
        Me.opt介護療養型医療施設診療所型療養環境基準3.Location = New System.Drawing.Point(102, 22)
        Me.opt介護療養型医療施設診療所型療養環境基準3.Name = "opt介護療養型医療施設診療所型療養環境基準3"
        Me.opt介護療養型医療施設診療所型療養環境基準3.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設診療所型療養環境基準3.TabIndex = 307
        Me.opt介護療養型医療施設診療所型療養環境基準3.TabStop = True
        Me.opt介護療養型医療施設診療所型療養環境基準3.Text = "3"
        Me.opt介護療養型医療施設診療所型療養環境基準3.UseVisualStyleBackColor = True
        '
        'Panel184
        '
        Me.Panel184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel184.Controls.Add(Me.lbl介護療養型診療所施設療養型環境基準)
        Me.Panel184.Controls.Add(Me.opt介護療養型医療施設診療所型療養環境基準1)
        Me.Panel184.Controls.Add(Me.opt介護療養型医療施設診療所型療養環境基準2)
        Me.Panel184.Controls.Add(Me.opt介護療養型医療施設診療所型療養環境基準3)
        Me.Panel184.Enabled = False
        Me.Panel184.Location = New System.Drawing.Point(492, 170)
        Me.Panel184.Name = "Panel184"
        Me.Panel184.Size = New System.Drawing.Size(476, 48)
        Me.Panel184.TabIndex = 308
        '
        'lbl介護療養型医療施設認知症疾患型人員配置区分
        '
        Me.lbl介護療養型医療施設認知症疾患型人員配置区分.AutoSize = True
        Me.lbl介護療養型医療施設認知症疾患型人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型医療施設認知症疾患型人員配置区分.Name = "lbl介護療養型医療施設認知症疾患型人員配置区分"
        Me.lbl介護療養型医療施設認知症疾患型人員配置区分.Text = "介護療養型医療施設認知症疾患型人員配置区分"
        '
        'opt介護療養型医療施設認知症疾患型人員配置区分1
        '
        Me.opt介護療養型医療施設認知症疾患型人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分1.Name = "opt介護療養型医療施設認知症疾患型人員配置区分1"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分1.TabIndex = 309
        Me.opt介護療養型医療施設認知症疾患型人員配置区分1.TabStop = True
        Me.opt介護療養型医療施設認知症疾患型人員配置区分1.Text = "1"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設認知症疾患型人員配置区分2
        '
        Me.opt介護療養型医療施設認知症疾患型人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分2.Name = "opt介護療養型医療施設認知症疾患型人員配置区分2"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分2.TabIndex = 310
        Me.opt介護療養型医療施設認知症疾患型人員配置区分2.TabStop = True
        Me.opt介護療養型医療施設認知症疾患型人員配置区分2.Text = "2"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分2.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設認知症疾患型人員配置区分3
        '
        Me.opt介護療養型医療施設認知症疾患型人員配置区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分3.Name = "opt介護療養型医療施設認知症疾患型人員配置区分3"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分3.TabIndex = 311
        Me.opt介護療養型医療施設認知症疾患型人員配置区分3.TabStop = True
        Me.opt介護療養型医療施設認知症疾患型人員配置区分3.Text = "3"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分3.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設認知症疾患型人員配置区分4
        '
        Me.opt介護療養型医療施設認知症疾患型人員配置区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分4.Name = "opt介護療養型医療施設認知症疾患型人員配置区分4"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分4.TabIndex = 312
        Me.opt介護療養型医療施設認知症疾患型人員配置区分4.TabStop = True
        Me.opt介護療養型医療施設認知症疾患型人員配置区分4.Text = "4"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分4.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設認知症疾患型人員配置区分5
        '
        Me.opt介護療養型医療施設認知症疾患型人員配置区分5.Location = New System.Drawing.Point(192, 22)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分5.Name = "opt介護療養型医療施設認知症疾患型人員配置区分5"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分5.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設認知症疾患型人員配置区分5.TabIndex = 313
        Me.opt介護療養型医療施設認知症疾患型人員配置区分5.TabStop = True
        Me.opt介護療養型医療施設認知症疾患型人員配置区分5.Text = "5"
        Me.opt介護療養型医療施設認知症疾患型人員配置区分5.UseVisualStyleBackColor = True
        '
        'Panel192
        '
        Me.Panel192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel192.Controls.Add(Me.lbl介護療養型医療施設認知症疾患型人員配置区分)
        Me.Panel192.Controls.Add(Me.opt介護療養型医療施設認知症疾患型人員配置区分1)
        Me.Panel192.Controls.Add(Me.opt介護療養型医療施設認知症疾患型人員配置区分2)
        Me.Panel192.Controls.Add(Me.opt介護療養型医療施設認知症疾患型人員配置区分3)
        Me.Panel192.Controls.Add(Me.opt介護療養型医療施設認知症疾患型人員配置区分4)
        Me.Panel192.Controls.Add(Me.opt介護療養型医療施設認知症疾患型人員配置区分5)
        Me.Panel192.Enabled = False
        Me.Panel192.Location = New System.Drawing.Point(8, 224)
        Me.Panel192.Name = "Panel192"
        Me.Panel192.Size = New System.Drawing.Size(476, 48)
        Me.Panel192.TabIndex = 314
        '
        'lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分
        '
        Me.lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分.AutoSize = True
        Me.lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分.Name = "lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分"
        Me.lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分.Text = "介護療養型医療施設ユニット型認知症疾患型人員配置区分"
        '
        'opt介護療養型医療施設ユニット認知症疾患型人員配置区分1
        '
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.Name = "opt介護療養型医療施設ユニット認知症疾患型人員配置区分1"
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.TabIndex = 315
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.TabStop = True
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.Text = "1"
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt介護療養型医療施設ユニット認知症疾患型人員配置区分2
        '
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.Name = "opt介護療養型医療施設ユニット認知症疾患型人員配置区分2"
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.TabIndex = 316
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.TabStop = True
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.Text = "2"
        Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2.UseVisualStyleBackColor = True
        '
        'Panel178
        '
        Me.Panel178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel178.Controls.Add(Me.lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分)
        Me.Panel178.Controls.Add(Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分1)
        Me.Panel178.Controls.Add(Me.opt介護療養型医療施設ユニット認知症疾患型人員配置区分2)
        Me.Panel178.Enabled = False
        Me.Panel178.Location = New System.Drawing.Point(492, 224)
        Me.Panel178.Name = "Panel178"
        Me.Panel178.Size = New System.Drawing.Size(476, 48)
        Me.Panel178.TabIndex = 317
        '
        'lbl夜間対応型訪問介護施設等の区分
        '
        Me.lbl夜間対応型訪問介護施設等の区分.AutoSize = True
        Me.lbl夜間対応型訪問介護施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl夜間対応型訪問介護施設等の区分.Name = "lbl夜間対応型訪問介護施設等の区分"
        Me.lbl夜間対応型訪問介護施設等の区分.Text = "夜間対応型訪問介護施設等の区分"
        '
        'opt夜間対応型訪問介護施設等の区分1
        '
        Me.opt夜間対応型訪問介護施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt夜間対応型訪問介護施設等の区分1.Name = "opt夜間対応型訪問介護施設等の区分1"
        Me.opt夜間対応型訪問介護施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt夜間対応型訪問介護施設等の区分1.TabIndex = 318
        Me.opt夜間対応型訪問介護施設等の区分1.TabStop = True
        Me.opt夜間対応型訪問介護施設等の区分1.Text = "1"
        Me.opt夜間対応型訪問介護施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt夜間対応型訪問介護施設等の区分2
        '
        Me.opt夜間対応型訪問介護施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt夜間対応型訪問介護施設等の区分2.Name = "opt夜間対応型訪問介護施設等の区分2"
        Me.opt夜間対応型訪問介護施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt夜間対応型訪問介護施設等の区分2.TabIndex = 319
        Me.opt夜間対応型訪問介護施設等の区分2.TabStop = True
        Me.opt夜間対応型訪問介護施設等の区分2.Text = "2"
        Me.opt夜間対応型訪問介護施設等の区分2.UseVisualStyleBackColor = True
        '
        'Panel195
        '
        Me.Panel195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel195.Controls.Add(Me.lbl夜間対応型訪問介護施設等の区分)
        Me.Panel195.Controls.Add(Me.opt夜間対応型訪問介護施設等の区分1)
        Me.Panel195.Controls.Add(Me.opt夜間対応型訪問介護施設等の区分2)
        Me.Panel195.Enabled = False
        Me.Panel195.Location = New System.Drawing.Point(8, 8)
        Me.Panel195.Name = "Panel195"
        Me.Panel195.Size = New System.Drawing.Size(476, 48)
        Me.Panel195.TabIndex = 320
        '
        'lbl認知症対応型通所介護施設等の区分
        '
        Me.lbl認知症対応型通所介護施設等の区分.AutoSize = True
        Me.lbl認知症対応型通所介護施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl認知症対応型通所介護施設等の区分.Name = "lbl認知症対応型通所介護施設等の区分"
        Me.lbl認知症対応型通所介護施設等の区分.Text = "認知症対応型通所介護施設等の区分"
        '
        'opt認知症対応型通所介護施設等の区分1
        '
        Me.opt認知症対応型通所介護施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt認知症対応型通所介護施設等の区分1.Name = "opt認知症対応型通所介護施設等の区分1"
        Me.opt認知症対応型通所介護施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt認知症対応型通所介護施設等の区分1.TabIndex = 321
        Me.opt認知症対応型通所介護施設等の区分1.TabStop = True
        Me.opt認知症対応型通所介護施設等の区分1.Text = "1"
        Me.opt認知症対応型通所介護施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt認知症対応型通所介護施設等の区分2
        '
        Me.opt認知症対応型通所介護施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt認知症対応型通所介護施設等の区分2.Name = "opt認知症対応型通所介護施設等の区分2"
        Me.opt認知症対応型通所介護施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt認知症対応型通所介護施設等の区分2.TabIndex = 322
        Me.opt認知症対応型通所介護施設等の区分2.TabStop = True
        Me.opt認知症対応型通所介護施設等の区分2.Text = "2"
        Me.opt認知症対応型通所介護施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt認知症対応型通所介護施設等の区分3
        '
        Me.opt認知症対応型通所介護施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt認知症対応型通所介護施設等の区分3.Name = "opt認知症対応型通所介護施設等の区分3"
        Me.opt認知症対応型通所介護施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt認知症対応型通所介護施設等の区分3.TabIndex = 323
        Me.opt認知症対応型通所介護施設等の区分3.TabStop = True
        Me.opt認知症対応型通所介護施設等の区分3.Text = "3"
        Me.opt認知症対応型通所介護施設等の区分3.UseVisualStyleBackColor = True
        '
        'Panel174
        '
        Me.Panel174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel174.Controls.Add(Me.lbl認知症対応型通所介護施設等の区分)
        Me.Panel174.Controls.Add(Me.opt認知症対応型通所介護施設等の区分1)
        Me.Panel174.Controls.Add(Me.opt認知症対応型通所介護施設等の区分2)
        Me.Panel174.Controls.Add(Me.opt認知症対応型通所介護施設等の区分3)
        Me.Panel174.Enabled = False
        Me.Panel174.Location = New System.Drawing.Point(492, 8)
        Me.Panel174.Name = "Panel174"
        Me.Panel174.Size = New System.Drawing.Size(476, 48)
        Me.Panel174.TabIndex = 324
        '
        'lbl認知症対応型通所介護入浴介助加算
        '
        Me.lbl認知症対応型通所介護入浴介助加算.AutoSize = True
        Me.lbl認知症対応型通所介護入浴介助加算.Location = New System.Drawing.Point(4, 4)
        Me.lbl認知症対応型通所介護入浴介助加算.Name = "lbl認知症対応型通所介護入浴介助加算"
        Me.lbl認知症対応型通所介護入浴介助加算.Text = "認知症対応型通所介護入浴介助加算"
        '
        'opt認知症対応型通所介護入浴介助加算1
        '
        Me.opt認知症対応型通所介護入浴介助加算1.Location = New System.Drawing.Point(12, 22)
        Me.opt認知症対応型通所介護入浴介助加算1.Name = "opt認知症対応型通所介護入浴介助加算1"
        Me.opt認知症対応型通所介護入浴介助加算1.Size = New System.Drawing.Size(37, 20)
        Me.opt認知症対応型通所介護入浴介助加算1.TabIndex = 325
        Me.opt認知症対応型通所介護入浴介助加算1.TabStop = True
        Me.opt認知症対応型通所介護入浴介助加算1.Text = "1"
        Me.opt認知症対応型通所介護入浴介助加算1.UseVisualStyleBackColor = True
        '
        'opt認知症対応型通所介護入浴介助加算2
        '
        Me.opt認知症対応型通所介護入浴介助加算2.Location = New System.Drawing.Point(57, 22)
        Me.opt認知症対応型通所介護入浴介助加算2.Name = "opt認知症対応型通所介護入浴介助加算2"
        Me.opt認知症対応型通所介護入浴介助加算2.Size = New System.Drawing.Size(37, 20)
        Me.opt認知症対応型通所介護入浴介助加算2.TabIndex = 326
        Me.opt認知症対応型通所介護入浴介助加算2.TabStop = True
        Me.opt認知症対応型通所介護入浴介助加算2.Text = "2"
        Me.opt認知症対応型通所介護入浴介助加算2.UseVisualStyleBackColor = True
        '
        'Panel182
        '
        Me.Panel182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel182.Controls.Add(Me.lbl認知症対応型通所介護入浴介助加算)
        Me.Panel182.Controls.Add(Me.opt認知症対応型通所介護入浴介助加算1)
        Me.Panel182.Controls.Add(Me.opt認知症対応型通所介護入浴介助加算2)
        Me.Panel182.Enabled = False
        Me.Panel182.Location = New System.Drawing.Point(8, 62)
        Me.Panel182.Name = "Panel182"
        Me.Panel182.Size = New System.Drawing.Size(476, 48)
        Me.Panel182.TabIndex = 327
        '
        'lbl地域密着型介護老人福祉施設施設等の区分
        '
        Me.lbl地域密着型介護老人福祉施設施設等の区分.AutoSize = True
        Me.lbl地域密着型介護老人福祉施設施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域密着型介護老人福祉施設施設等の区分.Name = "lbl地域密着型介護老人福祉施設施設等の区分"
        Me.lbl地域密着型介護老人福祉施設施設等の区分.Text = "地域密着型介護老人福祉施設施設等の区分"
        '
        'opt地域密着型介護老人福祉施設等の区分1
        '
        Me.opt地域密着型介護老人福祉施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt地域密着型介護老人福祉施設等の区分1.Name = "opt地域密着型介護老人福祉施設等の区分1"
        Me.opt地域密着型介護老人福祉施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉施設等の区分1.TabIndex = 328
        Me.opt地域密着型介護老人福祉施設等の区分1.TabStop = True
        Me.opt地域密着型介護老人福祉施設等の区分1.Text = "1"
        Me.opt地域密着型介護老人福祉施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt地域密着型介護老人福祉施設等の区分2
        '
        Me.opt地域密着型介護老人福祉施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt地域密着型介護老人福祉施設等の区分2.Name = "opt地域密着型介護老人福祉施設等の区分2"
        Me.opt地域密着型介護老人福祉施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉施設等の区分2.TabIndex = 329
        Me.opt地域密着型介護老人福祉施設等の区分2.TabStop = True
        Me.opt地域密着型介護老人福祉施設等の区分2.Text = "2"
        Me.opt地域密着型介護老人福祉施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt地域密着型介護老人福祉施設等の区分3
        '
        Me.opt地域密着型介護老人福祉施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt地域密着型介護老人福祉施設等の区分3.Name = "opt地域密着型介護老人福祉施設等の区分3"
        Me.opt地域密着型介護老人福祉施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉施設等の区分3.TabIndex = 330
        Me.opt地域密着型介護老人福祉施設等の区分3.TabStop = True
        Me.opt地域密着型介護老人福祉施設等の区分3.Text = "3"
        Me.opt地域密着型介護老人福祉施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt地域密着型介護老人福祉施設等の区分4
        '
        Me.opt地域密着型介護老人福祉施設等の区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt地域密着型介護老人福祉施設等の区分4.Name = "opt地域密着型介護老人福祉施設等の区分4"
        Me.opt地域密着型介護老人福祉施設等の区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉施設等の区分4.TabIndex = 331
        Me.opt地域密着型介護老人福祉施設等の区分4.TabStop = True
        Me.opt地域密着型介護老人福祉施設等の区分4.Text = "4"
        Me.opt地域密着型介護老人福祉施設等の区分4.UseVisualStyleBackColor = True
        '
        'Panel230
        '
        Me.Panel230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel230.Controls.Add(Me.lbl地域密着型介護老人福祉施設施設等の区分)
        Me.Panel230.Controls.Add(Me.opt地域密着型介護老人福祉施設等の区分1)
        Me.Panel230.Controls.Add(Me.opt地域密着型介護老人福祉施設等の区分2)
        Me.Panel230.Controls.Add(Me.opt地域密着型介護老人福祉施設等の区分3)
        Me.Panel230.Controls.Add(Me.opt地域密着型介護老人福祉施設等の区分4)
        Me.Panel230.Enabled = False
        Me.Panel230.Location = New System.Drawing.Point(492, 62)
        Me.Panel230.Name = "Panel230"
        Me.Panel230.Size = New System.Drawing.Size(476, 48)
        Me.Panel230.TabIndex = 332
        '
        'lbl地域密着型介護老人福祉施設人員配置区分
        '
        Me.lbl地域密着型介護老人福祉施設人員配置区分.AutoSize = True
        Me.lbl地域密着型介護老人福祉施設人員配置区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域密着型介護老人福祉施設人員配置区分.Name = "lbl地域密着型介護老人福祉施設人員配置区分"
        Me.lbl地域密着型介護老人福祉施設人員配置区分.Text = "地域密着型介護老人福祉施設人員配置区分"
        '
        'opt地域密着型介護老人福祉人員配置区分1
        '
        Me.opt地域密着型介護老人福祉人員配置区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt地域密着型介護老人福祉人員配置区分1.Name = "opt地域密着型介護老人福祉人員配置区分1"
        Me.opt地域密着型介護老人福祉人員配置区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉人員配置区分1.TabIndex = 333
        Me.opt地域密着型介護老人福祉人員配置区分1.TabStop = True
        Me.opt地域密着型介護老人福祉人員配置区分1.Text = "1"
        Me.opt地域密着型介護老人福祉人員配置区分1.UseVisualStyleBackColor = True
        '
        'opt地域密着型介護老人福祉人員配置区分2
        '
        Me.opt地域密着型介護老人福祉人員配置区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt地域密着型介護老人福祉人員配置区分2.Name = "opt地域密着型介護老人福祉人員配置区分2"
        Me.opt地域密着型介護老人福祉人員配置区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉人員配置区分2.TabIndex = 334
        Me.opt地域密着型介護老人福祉人員配置区分2.TabStop = True
        Me.opt地域密着型介護老人福祉人員配置区分2.Text = "2"
        Me.opt地域密着型介護老人福祉人員配置区分2.UseVisualStyleBackColor = True
        '
        'Panel228
        '
        Me.Panel228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel228.Controls.Add(Me.lbl地域密着型介護老人福祉施設人員配置区分)
        Me.Panel228.Controls.Add(Me.opt地域密着型介護老人福祉人員配置区分1)
        Me.Panel228.Controls.Add(Me.opt地域密着型介護老人福祉人員配置区分2)
        Me.Panel228.Enabled = False
        Me.Panel228.Location = New System.Drawing.Point(8, 116)
        Me.Panel228.Name = "Panel228"
        Me.Panel228.Size = New System.Drawing.Size(476, 48)
        Me.Panel228.TabIndex = 335
        '
        'lbl地域密着型介護老人福祉施設機能訓練体制
        '
        Me.lbl地域密着型介護老人福祉施設機能訓練体制.AutoSize = True
        Me.lbl地域密着型介護老人福祉施設機能訓練体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域密着型介護老人福祉施設機能訓練体制.Name = "lbl地域密着型介護老人福祉施設機能訓練体制"
        Me.lbl地域密着型介護老人福祉施設機能訓練体制.Text = "地域密着型介護老人福祉施設機能訓練体制"
        '
        'opt地域密着型介護老人福祉機能訓練指導体制1
        '
        Me.opt地域密着型介護老人福祉機能訓練指導体制1.Location = New System.Drawing.Point(12, 22)
        Me.opt地域密着型介護老人福祉機能訓練指導体制1.Name = "opt地域密着型介護老人福祉機能訓練指導体制1"
        Me.opt地域密着型介護老人福祉機能訓練指導体制1.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉機能訓練指導体制1.TabIndex = 336
        Me.opt地域密着型介護老人福祉機能訓練指導体制1.TabStop = True
        Me.opt地域密着型介護老人福祉機能訓練指導体制1.Text = "1"
        Me.opt地域密着型介護老人福祉機能訓練指導体制1.UseVisualStyleBackColor = True
        '
        'opt地域密着型介護老人福祉機能訓練指導体制2
        '
        Me.opt地域密着型介護老人福祉機能訓練指導体制2.Location = New System.Drawing.Point(57, 22)
        Me.opt地域密着型介護老人福祉機能訓練指導体制2.Name = "opt地域密着型介護老人福祉機能訓練指導体制2"
        Me.opt地域密着型介護老人福祉機能訓練指導体制2.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉機能訓練指導体制2.TabIndex = 337
        Me.opt地域密着型介護老人福祉機能訓練指導体制2.TabStop = True
        Me.opt地域密着型介護老人福祉機能訓練指導体制2.Text = "2"
        Me.opt地域密着型介護老人福祉機能訓練指導体制2.UseVisualStyleBackColor = True
        '
        'Panel226
        '
        Me.Panel226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel226.Controls.Add(Me.lbl地域密着型介護老人福祉施設機能訓練体制)
        Me.Panel226.Controls.Add(Me.opt地域密着型介護老人福祉機能訓練指導体制1)
        Me.Panel226.Controls.Add(Me.opt地域密着型介護老人福祉機能訓練指導体制2)
        Me.Panel226.Enabled = False
        Me.Panel226.Location = New System.Drawing.Point(492, 116)
        Me.Panel226.Name = "Panel226"
        Me.Panel226.Size = New System.Drawing.Size(476, 48)
        Me.Panel226.TabIndex = 338
        '
        'lbl地域密着型介護老人福祉施設常勤専従医師配置
        '
        Me.lbl地域密着型介護老人福祉施設常勤専従医師配置.AutoSize = True
        Me.lbl地域密着型介護老人福祉施設常勤専従医師配置.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域密着型介護老人福祉施設常勤専従医師配置.Name = "lbl地域密着型介護老人福祉施設常勤専従医師配置"
        Me.lbl地域密着型介護老人福祉施設常勤専従医師配置.Text = "地域密着型介護老人福祉施設常勤専従医師配置"
        '
        'opt地域密着型介護老人福祉常勤専従医師配置1
        '
        Me.opt地域密着型介護老人福祉常勤専従医師配置1.Location = New System.Drawing.Point(12, 22)
        Me.opt地域密着型介護老人福祉常勤専従医師配置1.Name = "opt地域密着型介護老人福祉常勤専従医師配置1"
        Me.opt地域密着型介護老人福祉常勤専従医師配置1.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉常勤専従医師配置1.TabIndex = 339
        Me.opt地域密着型介護老人福祉常勤専従医師配置1.TabStop = True
        Me.opt地域密着型介護老人福祉常勤専従医師配置1.Text = "1"
        Me.opt地域密着型介護老人福祉常勤専従医師配置1.UseVisualStyleBackColor = True
        '
        'opt地域密着型介護老人福祉常勤専従医師配置2
        '
        Me.opt地域密着型介護老人福祉常勤専従医師配置2.Location = New System.Drawing.Point(57, 22)
        Me.opt地域密着型介護老人福祉常勤専従医師配置2.Name = "opt地域密着型介護老人福祉常勤専従医師配置2"
        Me.opt地域密着型介護老人福祉常勤専従医師配置2.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉常勤専従医師配置2.TabIndex = 340
        Me.opt地域密着型介護老人福祉常勤専従医師配置2.TabStop = True
        Me.opt地域密着型介護老人福祉常勤専従医師配置2.Text = "2"
        Me.opt地域密着型介護老人福祉常勤専従医師配置2.UseVisualStyleBackColor = True
        '
        'Panel222
        '
        Me.Panel222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel222.Controls.Add(Me.lbl地域密着型介護老人福祉施設常勤専従医師配置)
        Me.Panel222.Controls.Add(Me.opt地域密着型介護老人福祉常勤専従医師配置1)
        Me.Panel222.Controls.Add(Me.opt地域密着型介護老人福祉常勤専従医師配置2)
        Me.Panel222.Enabled = False
        Me.Panel222.Location = New System.Drawing.Point(8, 170)
        Me.Panel222.Name = "Panel222"
        Me.Panel222.Size = New System.Drawing.Size(476, 48)
        Me.Panel222.TabIndex = 341
        '
        'lbl地域密着型介護老人福祉施設精神科医師定期的診療指導
        '
        Me.lbl地域密着型介護老人福祉施設精神科医師定期的診療指導.AutoSize = True
        Me.lbl地域密着型介護老人福祉施設精神科医師定期的診療指導.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域密着型介護老人福祉施設精神科医師定期的診療指導.Name = "lbl地域密着型介護老人福祉施設精神科医師定期的診療指導"
        Me.lbl地域密着型介護老人福祉施設精神科医師定期的診療指導.Text = "地域密着型介護老人福祉施設精神科医師定期的診療指導"
        '
        'opt地域密着型介護老人福祉精神科医師定期的療養指導1
        '
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1.Location = New System.Drawing.Point(12, 22)
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1.Name = "opt地域密着型介護老人福祉精神科医師定期的療養指導1"
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1.TabIndex = 342
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1.TabStop = True
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1.Text = "1"
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1.UseVisualStyleBackColor = True
        '
        'opt地域密着型介護老人福祉精神科医師定期的療養指導2
        '
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2.Location = New System.Drawing.Point(57, 22)
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2.Name = "opt地域密着型介護老人福祉精神科医師定期的療養指導2"
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2.TabIndex = 343
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2.TabStop = True
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2.Text = "2"
        Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2.UseVisualStyleBackColor = True
        '
        'Panel224
        '
        Me.Panel224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel224.Controls.Add(Me.lbl地域密着型介護老人福祉施設精神科医師定期的診療指導)
        Me.Panel224.Controls.Add(Me.opt地域密着型介護老人福祉精神科医師定期的療養指導1)
        Me.Panel224.Controls.Add(Me.opt地域密着型介護老人福祉精神科医師定期的療養指導2)
        Me.Panel224.Enabled = False
        Me.Panel224.Location = New System.Drawing.Point(492, 170)
        Me.Panel224.Name = "Panel224"
        Me.Panel224.Size = New System.Drawing.Size(476, 48)
        Me.Panel224.TabIndex = 344
        '
        'lbl地域密着型介護老人福祉施設夜間勤務条件基準
        '
        Me.lbl地域密着型介護老人福祉施設夜間勤務条件基準.AutoSize = True
        Me.lbl地域密着型介護老人福祉施設夜間勤務条件基準.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域密着型介護老人福祉施設夜間勤務条件基準.Name = "lbl地域密着型介護老人福祉施設夜間勤務条件基準"
        Me.lbl地域密着型介護老人福祉施設夜間勤務条件基準.Text = "地域密着型介護老人福祉施設夜間勤務条件基準"
        '
        'opt地域密着型介護老人福祉夜間勤務条件基準1
        '
        Me.opt地域密着型介護老人福祉夜間勤務条件基準1.Location = New System.Drawing.Point(12, 22)
        Me.opt地域密着型介護老人福祉夜間勤務条件基準1.Name = "opt地域密着型介護老人福祉夜間勤務条件基準1"
        Me.opt地域密着型介護老人福祉夜間勤務条件基準1.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉夜間勤務条件基準1.TabIndex = 345
        Me.opt地域密着型介護老人福祉夜間勤務条件基準1.TabStop = True
        Me.opt地域密着型介護老人福祉夜間勤務条件基準1.Text = "1"
        Me.opt地域密着型介護老人福祉夜間勤務条件基準1.UseVisualStyleBackColor = True
        '
        'opt地域密着型介護老人福祉夜間勤務条件基準2
        '
        Me.opt地域密着型介護老人福祉夜間勤務条件基準2.Location = New System.Drawing.Point(57, 22)
        Me.opt地域密着型介護老人福祉夜間勤務条件基準2.Name = "opt地域密着型介護老人福祉夜間勤務条件基準2"
        Me.opt地域密着型介護老人福祉夜間勤務条件基準2.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型介護老人福祉夜間勤務条件基準2.TabIndex = 346
        Me.opt地域密着型介護老人福祉夜間勤務条件基準2.TabStop = True
        Me.opt地域密着型介護老人福祉夜間勤務条件基準2.Text = "2"
        Me.opt地域密着型介護老人福祉夜間勤務条件基準2.UseVisualStyleBackColor = True
        '
        'Panel194
        '
        Me.Panel194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel194.Controls.Add(Me.lbl地域密着型介護老人福祉施設夜間勤務条件基準)
        Me.Panel194.Controls.Add(Me.opt地域密着型介護老人福祉夜間勤務条件基準1)
        Me.Panel194.Controls.Add(Me.opt地域密着型介護老人福祉夜間勤務条件基準2)
        Me.Panel194.Enabled = False
        Me.Panel194.Location = New System.Drawing.Point(8, 224)
        Me.Panel194.Name = "Panel194"
        Me.Panel194.Size = New System.Drawing.Size(476, 48)
        Me.Panel194.TabIndex = 347
        '
        'lbl地域密着型特定施設入居者介護施設等の区分
        '
        Me.lbl地域密着型特定施設入居者介護施設等の区分.AutoSize = True
        Me.lbl地域密着型特定施設入居者介護施設等の区分.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域密着型特定施設入居者介護施設等の区分.Name = "lbl地域密着型特定施設入居者介護施設等の区分"
        Me.lbl地域密着型特定施設入居者介護施設等の区分.Text = "地域密着型特定施設入居者介護施設等の区分"
        '
        'opt地域密着型特定施設施設等の区分1
        '
        Me.opt地域密着型特定施設施設等の区分1.Location = New System.Drawing.Point(12, 22)
        Me.opt地域密着型特定施設施設等の区分1.Name = "opt地域密着型特定施設施設等の区分1"
        Me.opt地域密着型特定施設施設等の区分1.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設施設等の区分1.TabIndex = 348
        Me.opt地域密着型特定施設施設等の区分1.TabStop = True
        Me.opt地域密着型特定施設施設等の区分1.Text = "1"
        Me.opt地域密着型特定施設施設等の区分1.UseVisualStyleBackColor = True
        '
        'opt地域密着型特定施設施設等の区分2
        '
        Me.opt地域密着型特定施設施設等の区分2.Location = New System.Drawing.Point(57, 22)
        Me.opt地域密着型特定施設施設等の区分2.Name = "opt地域密着型特定施設施設等の区分2"
        Me.opt地域密着型特定施設施設等の区分2.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設施設等の区分2.TabIndex = 349
        Me.opt地域密着型特定施設施設等の区分2.TabStop = True
        Me.opt地域密着型特定施設施設等の区分2.Text = "2"
        Me.opt地域密着型特定施設施設等の区分2.UseVisualStyleBackColor = True
        '
        'opt地域密着型特定施設施設等の区分3
        '
        Me.opt地域密着型特定施設施設等の区分3.Location = New System.Drawing.Point(102, 22)
        Me.opt地域密着型特定施設施設等の区分3.Name = "opt地域密着型特定施設施設等の区分3"
        Me.opt地域密着型特定施設施設等の区分3.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設施設等の区分3.TabIndex = 350
        Me.opt地域密着型特定施設施設等の区分3.TabStop = True
        Me.opt地域密着型特定施設施設等の区分3.Text = "3"
        Me.opt地域密着型特定施設施設等の区分3.UseVisualStyleBackColor = True
        '
        'opt地域密着型特定施設施設等の区分4
        '
        Me.opt地域密着型特定施設施設等の区分4.Location = New System.Drawing.Point(147, 22)
        Me.opt地域密着型特定施設施設等の区分4.Name = "opt地域密着型特定施設施設等の区分4"
        Me.opt地域密着型特定施設施設等の区分4.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設施設等の区分4.TabIndex = 351
        Me.opt地域密着型特定施設施設等の区分4.TabStop = True
        Me.opt地域密着型特定施設施設等の区分4.Text = "4"
        Me.opt地域密着型特定施設施設等の区分4.UseVisualStyleBackColor = True
        '
        'opt地域密着型特定施設施設等の区分5
        '
        Me.opt地域密着型特定施設施設等の区分5.Location = New System.Drawing.Point(192, 22)
        Me.opt地域密着型特定施設施設等の区分5.Name = "opt地域密着型特定施設施設等の区分5"
        Me.opt地域密着型特定施設施設等の区分5.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設施設等の区分5.TabIndex = 352
        Me.opt地域密着型特定施設施設等の区分5.TabStop = True
        Me.opt地域密着型特定施設施設等の区分5.Text = "5"
        Me.opt地域密着型特定施設施設等の区分5.UseVisualStyleBackColor = True
        '
        'opt地域密着型特定施設施設等の区分6
        '
        Me.opt地域密着型特定施設施設等の区分6.Location = New System.Drawing.Point(237, 22)
        Me.opt地域密着型特定施設施設等の区分6.Name = "opt地域密着型特定施設施設等の区分6"
        Me.opt地域密着型特定施設施設等の区分6.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設施設等の区分6.TabIndex = 353
        Me.opt地域密着型特定施設施設等の区分6.TabStop = True
        Me.opt地域密着型特定施設施設等の区分6.Text = "6"
        Me.opt地域密着型特定施設施設等の区分6.UseVisualStyleBackColor = True
        '
        'opt地域密着型特定施設施設等の区分7
        '
        Me.opt地域密着型特定施設施設等の区分7.Location = New System.Drawing.Point(282, 22)
        Me.opt地域密着型特定施設施設等の区分7.Name = "opt地域密着型特定施設施設等の区分7"
        Me.opt地域密着型特定施設施設等の区分7.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設施設等の区分7.TabIndex = 354
        Me.opt地域密着型特定施設施設等の区分7.TabStop = True
        Me.opt地域密着型特定施設施設等の区分7.Text = "7"
        Me.opt地域密着型特定施設施設等の区分7.UseVisualStyleBackColor = True
        '
        'opt地域密着型特定施設施設等の区分8
        '
        Me.opt地域密着型特定施設施設等の区分8.Location = New System.Drawing.Point(327, 22)
        Me.opt地域密着型特定施設施設等の区分8.Name = "opt地域密着型特定施設施設等の区分8"
        Me.opt地域密着型特定施設施設等の区分8.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設施設等の区分8.TabIndex = 355
        Me.opt地域密着型特定施設施設等の区分8.TabStop = True
        Me.opt地域密着型特定施設施設等の区分8.Text = "8"
        Me.opt地域密着型特定施設施設等の区分8.UseVisualStyleBackColor = True
        '
        'Panel242
        '
        Me.Panel242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel242.Controls.Add(Me.lbl地域密着型特定施設入居者介護施設等の区分)
        Me.Panel242.Controls.Add(Me.opt地域密着型特定施設施設等の区分1)
        Me.Panel242.Controls.Add(Me.opt地域密着型特定施設施設等の区分2)
        Me.Panel242.Controls.Add(Me.opt地域密着型特定施設施設等の区分3)
        Me.Panel242.Controls.Add(Me.opt地域密着型特定施設施設等の区分4)
        Me.Panel242.Controls.Add(Me.opt地域密着型特定施設施設等の区分5)
        Me.Panel242.Controls.Add(Me.opt地域密着型特定施設施設等の区分6)
        Me.Panel242.Controls.Add(Me.opt地域密着型特定施設施設等の区分7)
        Me.Panel242.Controls.Add(Me.opt地域密着型特定施設施設等の区分8)
        Me.Panel242.Enabled = False
        Me.Panel242.Location = New System.Drawing.Point(492, 224)
        Me.Panel242.Name = "Panel242"
        Me.Panel242.Size = New System.Drawing.Size(476, 48)
        Me.Panel242.TabIndex = 356
        '
        'lbl地域密着型特定施設入居者介護機能訓練指導体制
        '
        Me.lbl地域密着型特定施設入居者介護機能訓練指導体制.AutoSize = True
        Me.lbl地域密着型特定施設入居者介護機能訓練指導体制.Location = New System.Drawing.Point(4, 4)
        Me.lbl地域密着型特定施設入居者介護機能訓練指導体制.Name = "lbl地域密着型特定施設入居者介護機能訓練指導体制"
        Me.lbl地域密着型特定施設入居者介護機能訓練指導体制.Text = "地域密着型特定施設入居者介護機能訓練指導体制"
        '
        'opt地域密着型特定施設機能訓練指導体制1
        '
        Me.opt地域密着型特定施設機能訓練指導体制1.Location = New System.Drawing.Point(12, 22)
        Me.opt地域密着型特定施設機能訓練指導体制1.Name = "opt地域密着型特定施設機能訓練指導体制1"
        Me.opt地域密着型特定施設機能訓練指導体制1.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設機能訓練指導体制1.TabIndex = 357
        Me.opt地域密着型特定施設機能訓練指導体制1.TabStop = True
        Me.opt地域密着型特定施設機能訓練指導体制1.Text = "1"
        Me.opt地域密着型特定施設機能訓練指導体制1.UseVisualStyleBackColor = True
        '
        'opt地域密着型特定施設機能訓練指導体制2
        '
        Me.opt地域密着型特定施設機能訓練指導体制2.Location = New System.Drawing.Point(57, 22)
        Me.opt地域密着型特定施設機能訓練指導体制2.Name = "opt地域密着型特定施設機能訓練指導体制2"
        Me.opt地域密着型特定施設機能訓練指導体制2.Size = New System.Drawing.Size(37, 20)
        Me.opt地域密着型特定施設機能訓練指導体制2.TabIndex = 358
        Me.opt地域密着型特定施設機能訓練指導体制2.TabStop = True
        Me.opt地域密着型特定施設機能訓練指導体制2.Text = "2"
        Me.opt地域密着型特定施設機能訓練指導体制2.UseVisualStyleBackColor = True
        '
        'Panel240
        '
        Me.Panel240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel240.Controls.Add(Me.lbl地域密着型特定施設入居者介護機能訓練指導体制)
        Me.Panel240.Controls.Add(Me.opt地域密着型特定施設機能訓練指導体制1)
        Me.Panel240.Controls.Add(Me.opt地域密着型特定施設機能訓練指導体制2)
        Me.Panel240.Enabled = False
        Me.Panel240.Location = New System.Drawing.Point(8, 278)
        Me.Panel240.Name = "Panel240"
        Me.Panel240.Size = New System.Drawing.Size(476, 48)
        Me.Panel240.TabIndex = 359
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 360
        Me.Label11.Text = "整理番号："
        '
        'txt介護支援事業者整理番号
        '
        Me.txt介護支援事業者整理番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "整理番号", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt介護支援事業者整理番号.Location = New System.Drawing.Point(130, 10)
        Me.txt介護支援事業者整理番号.Name = "txt介護支援事業者整理番号"
        Me.txt介護支援事業者整理番号.Size = New System.Drawing.Size(60, 19)
        Me.txt介護支援事業者整理番号.TabIndex = 361
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 362
        Me.Label12.Text = "事業所番号："
        '
        'txt介護支援事業所番号
        '
        Me.txt介護支援事業所番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "事業所番号", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt介護支援事業所番号.Location = New System.Drawing.Point(130, 36)
        Me.txt介護支援事業所番号.Name = "txt介護支援事業所番号"
        Me.txt介護支援事業所番号.Size = New System.Drawing.Size(120, 19)
        Me.txt介護支援事業所番号.TabIndex = 363
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 364
        Me.Label13.Text = "事業所名："
        '
        'txt介護支援事業所名
        '
        Me.txt介護支援事業所名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "事業所名", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt介護支援事業所名.Location = New System.Drawing.Point(130, 62)
        Me.txt介護支援事業所名.Name = "txt介護支援事業所名"
        Me.txt介護支援事業所名.Size = New System.Drawing.Size(300, 19)
        Me.txt介護支援事業所名.TabIndex = 365
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 91)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 366
        Me.Label14.Text = "郵便番号："
        '
        'txt介護支援事業者郵便番号
        '
        Me.txt介護支援事業者郵便番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "郵便番号", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt介護支援事業者郵便番号.Location = New System.Drawing.Point(130, 88)
        Me.txt介護支援事業者郵便番号.Mask = "000-0000"
        Me.txt介護支援事業者郵便番号.Name = "txt介護支援事業者郵便番号"
        Me.txt介護支援事業者郵便番号.Size = New System.Drawing.Size(70, 19)
        Me.txt介護支援事業者郵便番号.TabIndex = 367
        '
        'btn介護支援事業者郵便番号変換
        '
        Me.btn介護支援事業者郵便番号変換.Location = New System.Drawing.Point(210, 86)
        Me.btn介護支援事業者郵便番号変換.Name = "btn介護支援事業者郵便番号変換"
        Me.btn介護支援事業者郵便番号変換.Size = New System.Drawing.Size(90, 23)
        Me.btn介護支援事業者郵便番号変換.TabIndex = 368
        Me.btn介護支援事業者郵便番号変換.Text = "〒⇒住所"
        Me.btn介護支援事業者郵便番号変換.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 117)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 369
        Me.Label15.Text = "住所："
        '
        'txt介護支援事業者住所
        '
        Me.txt介護支援事業者住所.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "住所", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt介護支援事業者住所.Location = New System.Drawing.Point(130, 114)
        Me.txt介護支援事業者住所.Name = "txt介護支援事業者住所"
        Me.txt介護支援事業者住所.Size = New System.Drawing.Size(400, 19)
        Me.txt介護支援事業者住所.TabIndex = 370
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 143)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 371
        Me.Label16.Text = "連絡先："
        '
        'txt介護支援事業者連絡先
        '
        Me.txt介護支援事業者連絡先.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "連絡先", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt介護支援事業者連絡先.Location = New System.Drawing.Point(130, 140)
        Me.txt介護支援事業者連絡先.Mask = "99900-9990-0000"
        Me.txt介護支援事業者連絡先.Name = "txt介護支援事業者連絡先"
        Me.txt介護支援事業者連絡先.Size = New System.Drawing.Size(120, 19)
        Me.txt介護支援事業者連絡先.TabIndex = 372
        '
        'lbl介護支援事業所担当
        '
        Me.lbl介護支援事業所担当.AutoSize = True
        Me.lbl介護支援事業所担当.Location = New System.Drawing.Point(12, 169)
        Me.lbl介護支援事業所担当.Name = "lbl介護支援事業所担当"
        Me.lbl介護支援事業所担当.TabIndex = 373
        Me.lbl介護支援事業所担当.Text = "担当："
        '
        'txt介護支援事業所担当
        '
        Me.txt介護支援事業所担当.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "担当", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt介護支援事業所担当.Location = New System.Drawing.Point(130, 166)
        Me.txt介護支援事業所担当.Name = "txt介護支援事業所担当"
        Me.txt介護支援事業所担当.Size = New System.Drawing.Size(160, 19)
        Me.txt介護支援事業所担当.TabIndex = 374
        '
        'lbl介護支援事業者メールアドレス
        '
        Me.lbl介護支援事業者メールアドレス.AutoSize = True
        Me.lbl介護支援事業者メールアドレス.Location = New System.Drawing.Point(12, 195)
        Me.lbl介護支援事業者メールアドレス.Name = "lbl介護支援事業者メールアドレス"
        Me.lbl介護支援事業者メールアドレス.TabIndex = 375
        Me.lbl介護支援事業者メールアドレス.Text = "メールアドレス："
        '
        'txtメールアドレス
        '
        Me.txtメールアドレス.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.介護支援事業者BindingSource, "メールアドレス", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txtメールアドレス.Location = New System.Drawing.Point(130, 192)
        Me.txtメールアドレス.Name = "txtメールアドレス"
        Me.txtメールアドレス.Size = New System.Drawing.Size(300, 19)
        Me.txtメールアドレス.TabIndex = 376
        '
        'lbl介護支援事業者登録
        '
        Me.lbl介護支援事業者登録.AutoSize = True
        Me.lbl介護支援事業者登録.Location = New System.Drawing.Point(600, 10)
        Me.lbl介護支援事業者登録.Name = "lbl介護支援事業者登録"
        Me.lbl介護支援事業者登録.TabIndex = 377
        Me.lbl介護支援事業者登録.Text = "「担当」欄で Enter キーを押すと登録されます。"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.txt介護支援事業者整理番号)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.txt介護支援事業所番号)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.txt介護支援事業所名)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.txt介護支援事業者郵便番号)
        Me.Panel3.Controls.Add(Me.btn介護支援事業者郵便番号変換)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.txt介護支援事業者住所)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.txt介護支援事業者連絡先)
        Me.Panel3.Controls.Add(Me.lbl介護支援事業所担当)
        Me.Panel3.Controls.Add(Me.txt介護支援事業所担当)
        Me.Panel3.Controls.Add(Me.lbl介護支援事業者メールアドレス)
        Me.Panel3.Controls.Add(Me.txtメールアドレス)
        Me.Panel3.Controls.Add(Me.lbl介護支援事業者登録)
        Me.Panel3.Location = New System.Drawing.Point(8, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(956, 226)
        Me.Panel3.TabIndex = 378
        '
        'cmdAddNew
        '
        Me.cmdAddNew.Location = New System.Drawing.Point(8, 242)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(90, 30)
        Me.cmdAddNew.TabIndex = 379
        Me.cmdAddNew.Text = "新規"
        Me.cmdAddNew.UseVisualStyleBackColor = True
        '
        'cmdFirst
        '
        Me.cmdFirst.Location = New System.Drawing.Point(104, 242)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(90, 30)
        Me.cmdFirst.TabIndex = 380
        Me.cmdFirst.Text = "先頭"
        Me.cmdFirst.UseVisualStyleBackColor = True
        '
        'cmdPrevious
        '
        Me.cmdPrevious.Location = New System.Drawing.Point(200, 242)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.Size = New System.Drawing.Size(90, 30)
        Me.cmdPrevious.TabIndex = 381
        Me.cmdPrevious.Text = "前へ"
        Me.cmdPrevious.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(296, 242)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(90, 30)
        Me.cmdNext.TabIndex = 382
        Me.cmdNext.Text = "次へ"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdLast
        '
        Me.cmdLast.Location = New System.Drawing.Point(392, 242)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(90, 30)
        Me.cmdLast.TabIndex = 383
        Me.cmdLast.Text = "最後"
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'btn登録抹消
        '
        Me.btn登録抹消.Location = New System.Drawing.Point(488, 242)
        Me.btn登録抹消.Name = "btn登録抹消"
        Me.btn登録抹消.Size = New System.Drawing.Size(90, 30)
        Me.btn登録抹消.TabIndex = 384
        Me.btn登録抹消.Text = "登録抹消"
        Me.btn登録抹消.UseVisualStyleBackColor = True
        '
        '介護支援事業者DataGridView
        '
        Me.介護支援事業者DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' The handlers read cells 0 to 7 in this column order.
        Me.介護支援事業者DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.整理番号DataGridViewTextBoxColumn, Me.事業所番号DataGridViewTextBoxColumn, Me.事業所名DataGridViewTextBoxColumn, Me.郵便番号DataGridViewTextBoxColumn, Me.住所DataGridViewTextBoxColumn, Me.連絡先DataGridViewTextBoxColumn, Me.担当DataGridViewTextBoxColumn, Me.メールアドレスDataGridViewTextBoxColumn})
        Me.介護支援事業者DataGridView.DataSource = Me.介護支援事業者BindingSource
        Me.介護支援事業者DataGridView.Location = New System.Drawing.Point(8, 282)
        Me.介護支援事業者DataGridView.Name = "介護支援事業者DataGridView"
        Me.介護支援事業者DataGridView.RowTemplate.Height = 21
        Me.介護支援事業者DataGridView.Size = New System.Drawing.Size(956, 284)
        Me.介護支援事業者DataGridView.TabIndex = 385
        '
        '整理番号DataGridViewTextBoxColumn
        '
        Me.整理番号DataGridViewTextBoxColumn.DataPropertyName = "整理番号"
        Me.整理番号DataGridViewTextBoxColumn.HeaderText = "整理番号"
        Me.整理番号DataGridViewTextBoxColumn.Name = "整理番号DataGridViewTextBoxColumn"
        '
        '事業所番号DataGridViewTextBoxColumn
        '
        Me.事業所番号DataGridViewTextBoxColumn.DataPropertyName = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn.HeaderText = "事業所番号"
        Me.事業所番号DataGridViewTextBoxColumn.Name = "事業所番号DataGridViewTextBoxColumn"
        '
        '事業所名DataGridViewTextBoxColumn
        '
        Me.事業所名DataGridViewTextBoxColumn.DataPropertyName = "事業所名"
        Me.事業所名DataGridViewTextBoxColumn.HeaderText = "事業所名"
        Me.事業所名DataGridViewTextBoxColumn.Name = "事業所名DataGridViewTextBoxColumn"
        '
        '郵便番号DataGridViewTextBoxColumn
        '
        Me.郵便番号DataGridViewTextBoxColumn.DataPropertyName = "郵便番号"
        Me.郵便番号DataGridViewTextBoxColumn.HeaderText = "郵便番号"
        Me.郵便番号DataGridViewTextBoxColumn.Name = "郵便番号DataGridViewTextBoxColumn"
        '
        '住所DataGridViewTextBoxColumn
        '
        Me.住所DataGridViewTextBoxColumn.DataPropertyName = "住所"
        Me.住所DataGridViewTextBoxColumn.HeaderText = "住所"
        Me.住所DataGridViewTextBoxColumn.Name = "住所DataGridViewTextBoxColumn"
        '
        '連絡先DataGridViewTextBoxColumn
        '
        Me.連絡先DataGridViewTextBoxColumn.DataPropertyName = "連絡先"
        Me.連絡先DataGridViewTextBoxColumn.HeaderText = "連絡先"
        Me.連絡先DataGridViewTextBoxColumn.Name = "連絡先DataGridViewTextBoxColumn"
        '
        '担当DataGridViewTextBoxColumn
        '
        Me.担当DataGridViewTextBoxColumn.DataPropertyName = "担当"
        Me.担当DataGridViewTextBoxColumn.HeaderText = "担当"
        Me.担当DataGridViewTextBoxColumn.Name = "担当DataGridViewTextBoxColumn"
        '
        'メールアドレスDataGridViewTextBoxColumn
        '
        Me.メールアドレスDataGridViewTextBoxColumn.DataPropertyName = "メールアドレス"
        Me.メールアドレスDataGridViewTextBoxColumn.HeaderText = "メールアドレス"
        Me.メールアドレスDataGridViewTextBoxColumn.Name = "メールアドレスDataGridViewTextBoxColumn"
        '
        'lbl訪問介護割引率
        '
        Me.lbl訪問介護割引率.AutoSize = True
        Me.lbl訪問介護割引率.Location = New System.Drawing.Point(20, 23)
        Me.lbl訪問介護割引率.Name = "lbl訪問介護割引率"
        Me.lbl訪問介護割引率.TabIndex = 386
        Me.lbl訪問介護割引率.Text = "訪問介護割引率："
        '
        'txt訪問介護割引率
        '
        Me.txt訪問介護割引率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "訪問介護割引率", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt訪問介護割引率.Location = New System.Drawing.Point(200, 20)
        Me.txt訪問介護割引率.Name = "txt訪問介護割引率"
        Me.txt訪問介護割引率.Size = New System.Drawing.Size(60, 19)
        Me.txt訪問介護割引率.TabIndex = 387
        Me.txt訪問介護割引率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl訪問介護割引率単位
        '
        Me.lbl訪問介護割引率単位.AutoSize = True
        Me.lbl訪問介護割引率単位.Location = New System.Drawing.Point(266, 23)
        Me.lbl訪問介護割引率単位.Name = "lbl訪問介護割引率単位"
        Me.lbl訪問介護割引率単位.TabIndex = 388
        Me.lbl訪問介護割引率単位.Text = "％"
        '
        'lbl訪問入浴割引率
        '
        Me.lbl訪問入浴割引率.AutoSize = True
        Me.lbl訪問入浴割引率.Location = New System.Drawing.Point(20, 53)
        Me.lbl訪問入浴割引率.Name = "lbl訪問入浴割引率"
        Me.lbl訪問入浴割引率.TabIndex = 389
        Me.lbl訪問入浴割引率.Text = "訪問入浴割引率："
        '
        'txt訪問入浴割引率
        '
        Me.txt訪問入浴割引率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "訪問入浴割引率", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt訪問入浴割引率.Location = New System.Drawing.Point(200, 50)
        Me.txt訪問入浴割引率.Name = "txt訪問入浴割引率"
        Me.txt訪問入浴割引率.Size = New System.Drawing.Size(60, 19)
        Me.txt訪問入浴割引率.TabIndex = 390
        Me.txt訪問入浴割引率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl訪問入浴割引率単位
        '
        Me.lbl訪問入浴割引率単位.AutoSize = True
        Me.lbl訪問入浴割引率単位.Location = New System.Drawing.Point(266, 53)
        Me.lbl訪問入浴割引率単位.Name = "lbl訪問入浴割引率単位"
        Me.lbl訪問入浴割引率単位.TabIndex = 391
        Me.lbl訪問入浴割引率単位.Text = "％"
        '
        'lbl通所介護割引率
        '
        Me.lbl通所介護割引率.AutoSize = True
        Me.lbl通所介護割引率.Location = New System.Drawing.Point(20, 83)
        Me.lbl通所介護割引率.Name = "lbl通所介護割引率"
        Me.lbl通所介護割引率.TabIndex = 392
        Me.lbl通所介護割引率.Text = "通所介護割引率："
        '
        'txt通所介護割引率
        '
        Me.txt通所介護割引率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "通所介護割引率", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt通所介護割引率.Location = New System.Drawing.Point(200, 80)
        Me.txt通所介護割引率.Name = "txt通所介護割引率"
        Me.txt通所介護割引率.Size = New System.Drawing.Size(60, 19)
        Me.txt通所介護割引率.TabIndex = 393
        Me.txt通所介護割引率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl通所介護割引率単位
        '
        Me.lbl通所介護割引率単位.AutoSize = True
        Me.lbl通所介護割引率単位.Location = New System.Drawing.Point(266, 83)
        Me.lbl通所介護割引率単位.Name = "lbl通所介護割引率単位"
        Me.lbl通所介護割引率単位.TabIndex = 394
        Me.lbl通所介護割引率単位.Text = "％"
        '
        'lbl短期入所生活割引率
        '
        Me.lbl短期入所生活割引率.AutoSize = True
        Me.lbl短期入所生活割引率.Location = New System.Drawing.Point(20, 113)
        Me.lbl短期入所生活割引率.Name = "lbl短期入所生活割引率"
        Me.lbl短期入所生活割引率.TabIndex = 395
        Me.lbl短期入所生活割引率.Text = "短期入所生活割引率："
        '
        'txt短期入所生活割引率
        '
        Me.txt短期入所生活割引率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "短期入所生活割引率", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt短期入所生活割引率.Location = New System.Drawing.Point(200, 110)
        Me.txt短期入所生活割引率.Name = "txt短期入所生活割引率"
        Me.txt短期入所生活割引率.Size = New System.Drawing.Size(60, 19)
        Me.txt短期入所生活割引率.TabIndex = 396
        Me.txt短期入所生活割引率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl短期入所生活割引率単位
        '
        Me.lbl短期入所生活割引率単位.AutoSize = True
        Me.lbl短期入所生活割引率単位.Location = New System.Drawing.Point(266, 113)
        Me.lbl短期入所生活割引率単位.Name = "lbl短期入所生活割引率単位"
        Me.lbl短期入所生活割引率単位.TabIndex = 397
        Me.lbl短期入所生活割引率単位.Text = "％"
        '
        'lbl痴呆対応型割引率
        '
        Me.lbl痴呆対応型割引率.AutoSize = True
        Me.lbl痴呆対応型割引率.Location = New System.Drawing.Point(20, 143)
        Me.lbl痴呆対応型割引率.Name = "lbl痴呆対応型割引率"
        Me.lbl痴呆対応型割引率.TabIndex = 398
        Me.lbl痴呆対応型割引率.Text = "痴呆対応型割引率："
        '
        'txt痴呆対応型割引率
        '
        Me.txt痴呆対応型割引率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "痴呆対応型割引率", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt痴呆対応型割引率.Location = New System.Drawing.Point(200, 140)
        Me.txt痴呆対応型割引率.Name = "txt痴呆対応型割引率"
        Me.txt痴呆対応型割引率.Size = New System.Drawing.Size(60, 19)
        Me.txt痴呆対応型割引率.TabIndex = 399
        Me.txt痴呆対応型割引率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl痴呆対応型割引率単位
        '
        Me.lbl痴呆対応型割引率単位.AutoSize = True
        Me.lbl痴呆対応型割引率単位.Location = New System.Drawing.Point(266, 143)
        Me.lbl痴呆対応型割引率単位.Name = "lbl痴呆対応型割引率単位"
        Me.lbl痴呆対応型割引率単位.TabIndex = 400
        Me.lbl痴呆対応型割引率単位.Text = "％"
        '
        'lbl特定施設割引率
        '
        Me.lbl特定施設割引率.AutoSize = True
        Me.lbl特定施設割引率.Location = New System.Drawing.Point(20, 173)
        Me.lbl特定施設割引率.Name = "lbl特定施設割引率"
        Me.lbl特定施設割引率.TabIndex = 401
        Me.lbl特定施設割引率.Text = "特定施設割引率："
        '
        'txt特定施設割引率
        '
        Me.txt特定施設割引率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "特定施設割引率", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt特定施設割引率.Location = New System.Drawing.Point(200, 170)
        Me.txt特定施設割引率.Name = "txt特定施設割引率"
        Me.txt特定施設割引率.Size = New System.Drawing.Size(60, 19)
        Me.txt特定施設割引率.TabIndex = 402
        Me.txt特定施設割引率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl特定施設割引率単位
        '
        Me.lbl特定施設割引率単位.AutoSize = True
        Me.lbl特定施設割引率単位.Location = New System.Drawing.Point(266, 173)
        Me.lbl特定施設割引率単位.Name = "lbl特定施設割引率単位"
        Me.lbl特定施設割引率単位.TabIndex = 403
        Me.lbl特定施設割引率単位.Text = "％"
        '
        'lbl介護老人福祉施設割引率
        '
        Me.lbl介護老人福祉施設割引率.AutoSize = True
        Me.lbl介護老人福祉施設割引率.Location = New System.Drawing.Point(20, 203)
        Me.lbl介護老人福祉施設割引率.Name = "lbl介護老人福祉施設割引率"
        Me.lbl介護老人福祉施設割引率.TabIndex = 404
        Me.lbl介護老人福祉施設割引率.Text = "介護老人福祉施設割引率："
        '
        'txt介護老人福祉施設割引率
        '
        Me.txt介護老人福祉施設割引率.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.事業者登録BindingSource, "介護老人福祉施設割引率", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.txt介護老人福祉施設割引率.Location = New System.Drawing.Point(200, 200)
        Me.txt介護老人福祉施設割引率.Name = "txt介護老人福祉施設割引率"
        Me.txt介護老人福祉施設割引率.Size = New System.Drawing.Size(60, 19)
        Me.txt介護老人福祉施設割引率.TabIndex = 405
        Me.txt介護老人福祉施設割引率.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl介護老人福祉施設割引率単位
        '
        Me.lbl介護老人福祉施設割引率単位.AutoSize = True
        Me.lbl介護老人福祉施設割引率単位.Location = New System.Drawing.Point(266, 203)
        Me.lbl介護老人福祉施設割引率単位.Name = "lbl介護老人福祉施設割引率単位"
        Me.lbl介護老人福祉施設割引率単位.TabIndex = 406
        Me.lbl介護老人福祉施設割引率単位.Text = "％"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lbl事業所番号)
        Me.TabPage1.Controls.Add(Me.txt事業所番号)
        Me.TabPage1.Controls.Add(Me.lbl事業所名)
        Me.TabPage1.Controls.Add(Me.txt事業所名)
        Me.TabPage1.Controls.Add(Me.lbl事業所郵便番号)
        Me.TabPage1.Controls.Add(Me.事業所郵便番号)
        Me.TabPage1.Controls.Add(Me.btn事業所住所変換)
        Me.TabPage1.Controls.Add(Me.lbl所在地)
        Me.TabPage1.Controls.Add(Me.txt所在地)
        Me.TabPage1.Controls.Add(Me.lbl連絡先)
        Me.TabPage1.Controls.Add(Me.txt連絡先)
        Me.TabPage1.Controls.Add(Me.lblFax)
        Me.TabPage1.Controls.Add(Me.txtFax)
        Me.TabPage1.Controls.Add(Me.lblサービス識別)
        Me.TabPage1.Controls.Add(Me.cboサービス識別)
        Me.TabPage1.Controls.Add(Me.lbl級地区分)
        Me.TabPage1.Controls.Add(Me.cbo級地区分)
        Me.TabPage1.Controls.Add(Me.lbl級地区分1)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(976, 574)
        Me.TabPage1.TabIndex = 407
        Me.TabPage1.Text = "事業所"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chk11)
        Me.TabPage3.Controls.Add(Me.chk12)
        Me.TabPage3.Controls.Add(Me.chk13)
        Me.TabPage3.Controls.Add(Me.chk14)
        Me.TabPage3.Controls.Add(Me.chk15)
        Me.TabPage3.Controls.Add(Me.chk16)
        Me.TabPage3.Controls.Add(Me.chk17)
        Me.TabPage3.Controls.Add(Me.chk21)
        Me.TabPage3.Controls.Add(Me.chk22)
        Me.TabPage3.Controls.Add(Me.chk23)
        Me.TabPage3.Controls.Add(Me.chk24)
        Me.TabPage3.Controls.Add(Me.chk25)
        Me.TabPage3.Controls.Add(Me.chk26)
        Me.TabPage3.Controls.Add(Me.chk31)
        Me.TabPage3.Controls.Add(Me.chk32)
        Me.TabPage3.Controls.Add(Me.chk33)
        Me.TabPage3.Controls.Add(Me.chk34)
        Me.TabPage3.Controls.Add(Me.chk35)
        Me.TabPage3.Controls.Add(Me.chk36)
        Me.TabPage3.Controls.Add(Me.chk37)
        Me.TabPage3.Controls.Add(Me.chk38)
        Me.TabPage3.Controls.Add(Me.chk39)
        Me.TabPage3.Controls.Add(Me.chk41)
        Me.TabPage3.Controls.Add(Me.chk42)
        Me.TabPage3.Controls.Add(Me.chk43)
        Me.TabPage3.Controls.Add(Me.chk44)
        Me.TabPage3.Controls.Add(Me.chk45)
        Me.TabPage3.Controls.Add(Me.chk46)
        Me.TabPage3.Controls.Add(Me.chk51)
        Me.TabPage3.Controls.Add(Me.chk52)
        Me.TabPage3.Controls.Add(Me.chk53)
        Me.TabPage3.Controls.Add(Me.chk54)
        Me.TabPage3.Controls.Add(Me.chk59)
        Me.TabPage3.Controls.Add(Me.chk61)
        Me.TabPage3.Controls.Add(Me.chk62)
        Me.TabPage3.Controls.Add(Me.chk63)
        Me.TabPage3.Controls.Add(Me.chk64)
        Me.TabPage3.Controls.Add(Me.chk65)
        Me.TabPage3.Controls.Add(Me.chk66)
        Me.TabPage3.Controls.Add(Me.chk67)
        Me.TabPage3.Controls.Add(Me.chk71)
        Me.TabPage3.Controls.Add(Me.chk72)
        Me.TabPage3.Controls.Add(Me.chk73)
        Me.TabPage3.Controls.Add(Me.chk74)
        Me.TabPage3.Controls.Add(Me.chk75)
        Me.TabPage3.Controls.Add(Me.chk81)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(976, 574)
        Me.TabPage3.TabIndex = 408
        Me.TabPage3.Text = "サービスの種類"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel10)
        Me.TabPage4.Controls.Add(Me.Panel12)
        Me.TabPage4.Controls.Add(Me.Panel21)
        Me.TabPage4.Controls.Add(Me.Panel17)
        Me.TabPage4.Controls.Add(Me.Panel15)
        Me.TabPage4.Controls.Add(Me.Panel26)
        Me.TabPage4.Controls.Add(Me.Panel30)
        Me.TabPage4.Controls.Add(Me.Panel27)
        Me.TabPage4.Controls.Add(Me.Panel39)
        Me.TabPage4.Controls.Add(Me.Panel37)
        Me.TabPage4.Controls.Add(Me.Panel35)
        Me.TabPage4.Controls.Add(Me.Panel33)
        Me.TabPage4.Controls.Add(Me.Panel52)
        Me.TabPage4.Controls.Add(Me.Panel54)
        Me.TabPage4.Controls.Add(Me.Panel49)
        Me.TabPage4.Controls.Add(Me.Panel47)
        Me.TabPage4.Controls.Add(Me.Panel45)
        Me.TabPage4.Controls.Add(Me.Panel43)
        Me.TabPage4.Controls.Add(Me.Panel56)
        Me.TabPage4.Controls.Add(Me.Panel59)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(976, 574)
        Me.TabPage4.TabIndex = 409
        Me.TabPage4.Text = "訪問・通所"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel72)
        Me.TabPage5.Controls.Add(Me.Panel70)
        Me.TabPage5.Controls.Add(Me.Panel68)
        Me.TabPage5.Controls.Add(Me.Panel63)
        Me.TabPage5.Controls.Add(Me.Panel66)
        Me.TabPage5.Controls.Add(Me.Panel87)
        Me.TabPage5.Controls.Add(Me.Panel85)
        Me.TabPage5.Controls.Add(Me.Panel83)
        Me.TabPage5.Controls.Add(Me.Panel78)
        Me.TabPage5.Controls.Add(Me.Panel81)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(976, 574)
        Me.TabPage5.TabIndex = 410
        Me.TabPage5.Text = "短期入所"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel300)
        Me.TabPage6.Controls.Add(Me.Panel113)
        Me.TabPage6.Controls.Add(Me.Panel111)
        Me.TabPage6.Controls.Add(Me.Panel109)
        Me.TabPage6.Controls.Add(Me.Panel103)
        Me.TabPage6.Controls.Add(Me.Panel107)
        Me.TabPage6.Controls.Add(Me.Panel127)
        Me.TabPage6.Controls.Add(Me.Panel125)
        Me.TabPage6.Controls.Add(Me.Panel121)
        Me.TabPage6.Controls.Add(Me.Panel143)
        Me.TabPage6.Controls.Add(Me.Panel119)
        Me.TabPage6.Controls.Add(Me.Panel135)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(976, 574)
        Me.TabPage6.TabIndex = 411
        Me.TabPage6.Text = "短期入所療養(医療施設等)"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Panel140)
        Me.TabPage7.Controls.Add(Me.Panel138)
        Me.TabPage7.Controls.Add(Me.Panel134)
        Me.TabPage7.Controls.Add(Me.Panel124)
        Me.TabPage7.Controls.Add(Me.Panel132)
        Me.TabPage7.Controls.Add(Me.Panel170)
        Me.TabPage7.Controls.Add(Me.Panel154)
        Me.TabPage7.Controls.Add(Me.Panel152)
        Me.TabPage7.Controls.Add(Me.Panel150)
        Me.TabPage7.Controls.Add(Me.Panel146)
        Me.TabPage7.Controls.Add(Me.Panel148)
        Me.TabPage7.Controls.Add(Me.Panel166)
        Me.TabPage7.Controls.Add(Me.Panel162)
        Me.TabPage7.Controls.Add(Me.Panel158)
        Me.TabPage7.Controls.Add(Me.Panel161)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(976, 574)
        Me.TabPage7.TabIndex = 412
        Me.TabPage7.Text = "施設"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Panel218)
        Me.TabPage8.Controls.Add(Me.Panel200)
        Me.TabPage8.Controls.Add(Me.Panel198)
        Me.TabPage8.Controls.Add(Me.Panel196)
        Me.TabPage8.Controls.Add(Me.Panel190)
        Me.TabPage8.Controls.Add(Me.Panel186)
        Me.TabPage8.Controls.Add(Me.Panel184)
        Me.TabPage8.Controls.Add(Me.Panel192)
        Me.TabPage8.Controls.Add(Me.Panel178)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(976, 574)
        Me.TabPage8.TabIndex = 413
        Me.TabPage8.Text = "介護療養型医療施設"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Panel195)
        Me.TabPage9.Controls.Add(Me.Panel174)
        Me.TabPage9.Controls.Add(Me.Panel182)
        Me.TabPage9.Controls.Add(Me.Panel230)
        Me.TabPage9.Controls.Add(Me.Panel228)
        Me.TabPage9.Controls.Add(Me.Panel226)
        Me.TabPage9.Controls.Add(Me.Panel222)
        Me.TabPage9.Controls.Add(Me.Panel224)
        Me.TabPage9.Controls.Add(Me.Panel194)
        Me.TabPage9.Controls.Add(Me.Panel242)
        Me.TabPage9.Controls.Add(Me.Panel240)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(976, 574)
        Me.TabPage9.TabIndex = 414
        Me.TabPage9.Text = "地域密着型"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.cmdAddNew)
        Me.TabPage2.Controls.Add(Me.cmdFirst)
        Me.TabPage2.Controls.Add(Me.cmdPrevious)
        Me.TabPage2.Controls.Add(Me.cmdNext)
        Me.TabPage2.Controls.Add(Me.cmdLast)
        Me.TabPage2.Controls.Add(Me.btn登録抹消)
        Me.TabPage2.Controls.Add(Me.介護支援事業者DataGridView)
        Me.TabPage2.Controls.Add(Me.BindingNavigator1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(976, 574)
        Me.TabPage2.TabIndex = 415
        Me.TabPage2.Text = "介護支援事業者"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.lbl訪問介護割引率)
        Me.TabPage10.Controls.Add(Me.txt訪問介護割引率)
        Me.TabPage10.Controls.Add(Me.lbl訪問介護割引率単位)
        Me.TabPage10.Controls.Add(Me.lbl訪問入浴割引率)
        Me.TabPage10.Controls.Add(Me.txt訪問入浴割引率)
        Me.TabPage10.Controls.Add(Me.lbl訪問入浴割引率単位)
        Me.TabPage10.Controls.Add(Me.lbl通所介護割引率)
        Me.TabPage10.Controls.Add(Me.txt通所介護割引率)
        Me.TabPage10.Controls.Add(Me.lbl通所介護割引率単位)
        Me.TabPage10.Controls.Add(Me.lbl短期入所生活割引率)
        Me.TabPage10.Controls.Add(Me.txt短期入所生活割引率)
        Me.TabPage10.Controls.Add(Me.lbl短期入所生活割引率単位)
        Me.TabPage10.Controls.Add(Me.lbl痴呆対応型割引率)
        Me.TabPage10.Controls.Add(Me.txt痴呆対応型割引率)
        Me.TabPage10.Controls.Add(Me.lbl痴呆対応型割引率単位)
        Me.TabPage10.Controls.Add(Me.lbl特定施設割引率)
        Me.TabPage10.Controls.Add(Me.txt特定施設割引率)
        Me.TabPage10.Controls.Add(Me.lbl特定施設割引率単位)
        Me.TabPage10.Controls.Add(Me.lbl介護老人福祉施設割引率)
        Me.TabPage10.Controls.Add(Me.txt介護老人福祉施設割引率)
        Me.TabPage10.Controls.Add(Me.lbl介護老人福祉施設割引率単位)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(976, 574)
        Me.TabPage10.TabIndex = 416
        Me.TabPage10.Text = "割引率"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(984, 600)
        Me.TabControl1.TabIndex = 417
        '
        'cmdデータベース登録
        '
        Me.cmdデータベース登録.Location = New System.Drawing.Point(8, 8)
        Me.cmdデータベース登録.Name = "cmdデータベース登録"
        Me.cmdデータベース登録.Size = New System.Drawing.Size(150, 40)
        Me.cmdデータベース登録.TabIndex = 418
        Me.cmdデータベース登録.Text = "データベース登録"
        Me.cmdデータベース登録.UseVisualStyleBackColor = True
        '
        'cmd利用者登録
        '
        Me.cmd利用者登録.Location = New System.Drawing.Point(168, 8)
        Me.cmd利用者登録.Name = "cmd利用者登録"
        Me.cmd利用者登録.Size = New System.Drawing.Size(150, 40)
        Me.cmd利用者登録.TabIndex = 419
        Me.cmd利用者登録.Text = "利用者登録"
        Me.cmd利用者登録.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(328, 8)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(150, 40)
        Me.cmdHelp.TabIndex = 420
        Me.cmdHelp.Text = "ヘルプ"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Location = New System.Drawing.Point(488, 8)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New System.Drawing.Size(150, 40)
        Me.cmd閉じる.TabIndex = 421
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdデータベース登録)
        Me.Panel2.Controls.Add(Me.cmd利用者登録)
        Me.Panel2.Controls.Add(Me.cmdHelp)
        Me.Panel2.Controls.Add(Me.cmd閉じる)
        Me.Panel2.Location = New System.Drawing.Point(8, 612)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(984, 56)
        Me.Panel2.TabIndex = 422
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 674)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1000, 22)
        Me.StatusStrip1.TabIndex = 423
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(120, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(120, 17)
        '
        'F_事業者登録
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 696)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MaximizeBox = False
        Me.Name = "F_事業者登録"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "事業者登録"
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.事業者登録BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護支援事業者BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.級地区分1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護支援事業者DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel300.ResumeLayout(False)
        Me.Panel300.PerformLayout()
        Me.Panel113.ResumeLayout(False)
        Me.Panel113.PerformLayout()
        Me.Panel111.ResumeLayout(False)
        Me.Panel111.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel107.ResumeLayout(False)
        Me.Panel107.PerformLayout()
        Me.Panel127.ResumeLayout(False)
        Me.Panel127.PerformLayout()
        Me.Panel125.ResumeLayout(False)
        Me.Panel125.PerformLayout()
        Me.Panel121.ResumeLayout(False)
        Me.Panel121.PerformLayout()
        Me.Panel143.ResumeLayout(False)
        Me.Panel143.PerformLayout()
        Me.Panel119.ResumeLayout(False)
        Me.Panel119.PerformLayout()
        Me.Panel135.ResumeLayout(False)
        Me.Panel135.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel140.PerformLayout()
        Me.Panel138.ResumeLayout(False)
        Me.Panel138.PerformLayout()
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Panel170.ResumeLayout(False)
        Me.Panel170.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel150.PerformLayout()
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Panel148.ResumeLayout(False)
        Me.Panel148.PerformLayout()
        Me.Panel166.ResumeLayout(False)
        Me.Panel166.PerformLayout()
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Panel158.ResumeLayout(False)
        Me.Panel158.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel218.ResumeLayout(False)
        Me.Panel218.PerformLayout()
        Me.Panel200.ResumeLayout(False)
        Me.Panel200.PerformLayout()
        Me.Panel198.ResumeLayout(False)
        Me.Panel198.PerformLayout()
        Me.Panel196.ResumeLayout(False)
        Me.Panel196.PerformLayout()
        Me.Panel190.ResumeLayout(False)
        Me.Panel190.PerformLayout()
        Me.Panel186.ResumeLayout(False)
        Me.Panel186.PerformLayout()
        Me.Panel184.ResumeLayout(False)
        Me.Panel184.PerformLayout()
        Me.Panel192.ResumeLayout(False)
        Me.Panel192.PerformLayout()
        Me.Panel178.ResumeLayout(False)
        Me.Panel178.PerformLayout()
        Me.Panel195.ResumeLayout(False)
        Me.Panel195.PerformLayout()
        Me.Panel174.ResumeLayout(False)
        Me.Panel174.PerformLayout()
        Me.Panel182.ResumeLayout(False)
        Me.Panel182.PerformLayout()
        Me.Panel230.ResumeLayout(False)
        Me.Panel230.PerformLayout()
        Me.Panel228.ResumeLayout(False)
        Me.Panel228.PerformLayout()
        Me.Panel226.ResumeLayout(False)
        Me.Panel226.PerformLayout()
        Me.Panel222.ResumeLayout(False)
        Me.Panel222.PerformLayout()
        Me.Panel224.ResumeLayout(False)
        Me.Panel224.PerformLayout()
        Me.Panel194.ResumeLayout(False)
        Me.Panel194.PerformLayout()
        Me.Panel242.ResumeLayout(False)
        Me.Panel242.PerformLayout()
        Me.Panel240.ResumeLayout(False)
        Me.Panel240.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl事業所番号 As System.Windows.Forms.Label
    Friend WithEvents lbl事業所名 As System.Windows.Forms.Label
    Friend WithEvents txt事業所名 As System.Windows.Forms.TextBox
    Friend WithEvents lbl事業所郵便番号 As System.Windows.Forms.Label
    Friend WithEvents btn事業所住所変換 As System.Windows.Forms.Button
    Friend WithEvents lbl所在地 As System.Windows.Forms.Label
    Friend WithEvents lbl連絡先 As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblサービス識別 As System.Windows.Forms.Label
    Friend WithEvents cboサービス識別 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl級地区分 As System.Windows.Forms.Label
    Friend WithEvents cbo級地区分 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl級地区分1 As System.Windows.Forms.Label
    Friend WithEvents chk11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk12 As System.Windows.Forms.CheckBox
    Friend WithEvents chk13 As System.Windows.Forms.CheckBox
    Friend WithEvents chk14 As System.Windows.Forms.CheckBox
    Friend WithEvents chk15 As System.Windows.Forms.CheckBox
    Friend WithEvents chk16 As System.Windows.Forms.CheckBox
    Friend WithEvents chk17 As System.Windows.Forms.CheckBox
    Friend WithEvents chk21 As System.Windows.Forms.CheckBox
    Friend WithEvents chk22 As System.Windows.Forms.CheckBox
    Friend WithEvents chk23 As System.Windows.Forms.CheckBox
    Friend WithEvents chk24 As System.Windows.Forms.CheckBox
    Friend WithEvents chk25 As System.Windows.Forms.CheckBox
    Friend WithEvents chk26 As System.Windows.Forms.CheckBox
    Friend WithEvents chk31 As System.Windows.Forms.CheckBox
    Friend WithEvents chk32 As System.Windows.Forms.CheckBox
    Friend WithEvents chk33 As System.Windows.Forms.CheckBox
    Friend WithEvents chk34 As System.Windows.Forms.CheckBox
    Friend WithEvents chk35 As System.Windows.Forms.CheckBox
    Friend WithEvents chk36 As System.Windows.Forms.CheckBox
    Friend WithEvents chk37 As System.Windows.Forms.CheckBox
    Friend WithEvents chk38 As System.Windows.Forms.CheckBox
    Friend WithEvents chk39 As System.Windows.Forms.CheckBox
    Friend WithEvents chk41 As System.Windows.Forms.CheckBox
    Friend WithEvents chk42 As System.Windows.Forms.CheckBox
    Friend WithEvents chk43 As System.Windows.Forms.CheckBox
    Friend WithEvents chk44 As System.Windows.Forms.CheckBox
    Friend WithEvents chk45 As System.Windows.Forms.CheckBox
    Friend WithEvents chk46 As System.Windows.Forms.CheckBox
    Friend WithEvents chk51 As System.Windows.Forms.CheckBox
    Friend WithEvents chk52 As System.Windows.Forms.CheckBox
    Friend WithEvents chk53 As System.Windows.Forms.CheckBox
    Friend WithEvents chk54 As System.Windows.Forms.CheckBox
    Friend WithEvents chk59 As System.Windows.Forms.CheckBox
    Friend WithEvents chk61 As System.Windows.Forms.CheckBox
    Friend WithEvents chk62 As System.Windows.Forms.CheckBox
    Friend WithEvents chk63 As System.Windows.Forms.CheckBox
    Friend WithEvents chk64 As System.Windows.Forms.CheckBox
    Friend WithEvents chk65 As System.Windows.Forms.CheckBox
    Friend WithEvents chk66 As System.Windows.Forms.CheckBox
    Friend WithEvents chk67 As System.Windows.Forms.CheckBox
    Friend WithEvents chk71 As System.Windows.Forms.CheckBox
    Friend WithEvents chk72 As System.Windows.Forms.CheckBox
    Friend WithEvents chk73 As System.Windows.Forms.CheckBox
    Friend WithEvents chk74 As System.Windows.Forms.CheckBox
    Friend WithEvents chk75 As System.Windows.Forms.CheckBox
    Friend WithEvents chk81 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents lbl訪問介護施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt訪問介護施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問介護施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問介護施設等の区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lbl訪問介護特別地域加算 As System.Windows.Forms.Label
    Friend WithEvents opt訪問介護特別地域加算無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問介護特別地域加算有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents lbl訪問入浴介護特別地域加算 As System.Windows.Forms.Label
    Friend WithEvents opt訪問入浴介護特別地域加算無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問入浴介護特別地域加算有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents lbl訪問看護施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt訪問看護施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問看護施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents lbl訪問看護特別地域加算 As System.Windows.Forms.Label
    Friend WithEvents opt訪問看護特別地域加算無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問看護特別地域加算有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents lbl訪問看護緊急時訪問看護加算 As System.Windows.Forms.Label
    Friend WithEvents opt訪問看護緊急時訪問看護加算無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問看護緊急時訪問看護加算有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents lbl訪問看護特別管理体制 As System.Windows.Forms.Label
    Friend WithEvents opt訪問看護特別管理加算対応不可 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問看護特別管理加算対応可 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents lbl訪問リハ施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt訪問リハ施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt訪問リハ施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所介護施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt通所介護施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護施設等の区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護施設等の区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護施設等の区分5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所介護機能訓練指導体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所介護機能訓練指導体制無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護機能訓練指導体制有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所介護食事提供体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所介護食事提供体制無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護食事提供体制有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所介護入浴介助体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所介護入浴介助体制無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護入浴介助体制有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所介護特別入浴介助体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所介護特別入浴介助体制無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護特別入浴介助体制有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所介護送迎体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所介護送迎体制対応不可 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所介護送迎体制対応可 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所リハ施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt通所リハ施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所リハ施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所リハ施設等の区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所リハ食事提供体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所リハ食事提供体制無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所リハ食事提供体制有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所リハ入浴介助体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所リハ入浴介助体制無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所リハ入浴介助体制有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所リハ特別入浴介助体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所リハ特別入浴介助体制無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所リハ特別入浴介助体制有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents lbl通所リハ送迎体制 As System.Windows.Forms.Label
    Friend WithEvents opt通所リハ送迎体制対応不可 As System.Windows.Forms.RadioButton
    Friend WithEvents opt通所リハ送迎体制対応可 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents lbl福祉用具貸与特別地域加算 As System.Windows.Forms.Label
    Friend WithEvents opt福祉用具貸与特別地域加算無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt福祉用具貸与特別地域加算有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所生活介護施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所生活介護施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所生活介護施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所生活介護施設等の区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所生活介護施設等の区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所生活介護人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所生活介護人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所生活介護人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所生活介護人員配置区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所生活介護機能訓練指導体制 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所生活機能訓練指導体制1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所生活機能訓練指導体制2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所生活介護夜間勤務条件基準 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所生活夜間勤務条件基準1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所生活夜間勤務条件基準2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所生活介護送迎体制 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所生活介護送迎体制対応不可 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所生活介護送迎体制対応可 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護老健施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所療養老健施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健施設等の区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健施設等の区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健施設等の区分5 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健施設等の区分6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護老健人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所療養老健人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護老健リハビリ加算状況体制 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所療養老健リハビリ体制1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健リハビリ体制2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護老健痴呆専門棟 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所療養老健認知症専門棟無 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健認知症専門棟有 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護老健送迎体制 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所療養老健送迎体制不可 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養老健送迎体制可 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel300 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護診療所等施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所療養病院施設等区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養病院施設等区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養病院施設等区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養病院施設等区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養病院施設等区分5 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養病院施設等区分6 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所療養病院施設等区分7 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel113 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護病院療養型人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院病院療養型人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型人員配置区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel111 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護病院療養型療養環境基準 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院病院療養型療養環境基準1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型療養環境基準2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型療養環境基準3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型療養環境基準4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel109 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護病院療養型医師の配置基準 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院病院療養型医師の配置基準1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型医師の配置基準2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護病院療養型夜間勤務条件基準 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院病院療養型夜間勤務条件基準1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型夜間勤務条件基準2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型夜間勤務条件基準3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型夜間勤務条件基準4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型夜間勤務条件基準5 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型夜間勤務条件基準6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel107 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護病院療養型送迎体制 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院病院療養型送迎体制対応不可 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院病院療養型送迎体制対応可 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel127 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護診療所療養型人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院診療所療養型人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院診療所療養型人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel125 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護診療所療養型療養環境基準 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院診療所療養型療養環境基準1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院診療所療養型療養環境基準2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院診療所療養型療養環境基準3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel121 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護診療所療養型送迎体制 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院診療所療養型送迎体制対応不可 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院診療所療養型送迎体制対応可 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel143 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護痴呆疾患型人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院認知症疾患型人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院認知症疾患型人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院認知症疾患型人員配置区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院認知症疾患型人員配置区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel119 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護痴呆疾患型送迎体制 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院認知症疾患型送迎体制対応不可 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院認知症疾患型送迎体制対応可 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel135 As System.Windows.Forms.Panel
    Friend WithEvents lbl短期入所療養介護ユニット型認知症疾患型人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt短期入所病院ユニット認知症疾患型人員配置区分Ⅰ型 As System.Windows.Forms.RadioButton
    Friend WithEvents opt短期入所病院ユニット認知症疾患型人員配置区分Ⅱ型 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel140 As System.Windows.Forms.Panel
    Friend WithEvents lbl特定施設入所者生活介護施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt特定施設施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設施設等の区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設施設等の区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設施設等の区分5 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設施設等の区分6 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設施設等の区分7 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel138 As System.Windows.Forms.Panel
    Friend WithEvents lbl特定施設入居者生活介護有料老人ホーム人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt特定施設有料老人ホーム人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設有料老人ホーム人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel134 As System.Windows.Forms.Panel
    Friend WithEvents lbl特定施設入居者生活介護軽費老人ホーム人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt特定施設軽費老人ホーム人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設軽費老人ホーム人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel124 As System.Windows.Forms.Panel
    Friend WithEvents lbl特定施設入居者生活介護養護老人ホーム人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt特定施設養護老人ホーム人員配置区分 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel132 As System.Windows.Forms.Panel
    Friend WithEvents lbl特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt特定施設高齢者専用賃貸住宅人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設高齢者専用賃貸住宅人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel170 As System.Windows.Forms.Panel
    Friend WithEvents lbl特定施設入居者生活介護機能訓練指導体制 As System.Windows.Forms.Label
    Friend WithEvents opt特定施設機能訓練指導体制1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt特定施設機能訓練指導体制2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel154 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護老人福祉施設施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt介護老人福祉施設施設等の区分１ As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人福祉施設施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人福祉施設施設等の区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人福祉施設施設等の区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel152 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護老人福祉施設機能訓練指導体制 As System.Windows.Forms.Label
    Friend WithEvents opt介護老人福祉機能訓練指導体制1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人福祉機能訓練指導体制2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel150 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護老人福祉施設常勤専従医師配置 As System.Windows.Forms.Label
    Friend WithEvents opt介護老人福祉常勤専従医師配置1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人福祉常勤専従医師配置2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel146 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護老人福祉施設精神科医師定期的療養指導 As System.Windows.Forms.Label
    Friend WithEvents opt介護老人福祉精神科医師定期的療養指導1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人福祉精神科医師定期的療養指導2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel148 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護老人福祉施設夜間勤務条件基準 As System.Windows.Forms.Label
    Friend WithEvents opt介護老人福祉夜間勤務条件基準1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人福祉夜間勤務条件基準2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel166 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護老人保健施設施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents opt介護老人保健施設施設等の区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人保健施設施設等の区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人保健施設施設等の区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人保健施設施設等の区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人保健施設施設等の区分5 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人保健施設施設等の区分6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel162 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護老人保健施設リハビリの加算の状況 As System.Windows.Forms.Label
    Friend WithEvents opt介護老人保健施設リハビリ体制1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人保健施設リハビリ体制2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel158 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護老人保健施設痴呆専門棟 As System.Windows.Forms.Label
    Friend WithEvents opt介護老人保健施設認知症専門棟1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護老人保健施設認知症専門棟2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel161 As System.Windows.Forms.Panel
    Friend WithEvents lbl居宅介護支援特別地域加算 As System.Windows.Forms.Label
    Friend WithEvents opt居宅介護支援特別地域加算1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt居宅介護支援特別地域加算2 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl介護療養型医療施設施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents lbl介護療養型医療施設病院療養型人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents lbl介護療養型医療施設療養型環境基準 As System.Windows.Forms.Label
    Friend WithEvents lbl介護療養型医療施設療養型医師の配置基準 As System.Windows.Forms.Label
    Friend WithEvents lbl介護療養型医療施設療養型夜間勤務条件基準 As System.Windows.Forms.Label
    Friend WithEvents lbl介護療養型医療施設診療所型人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents Panel184 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護療養型診療所施設療養型環境基準 As System.Windows.Forms.Label
    Friend WithEvents opt介護療養型医療施設診療所型療養環境基準2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護療養型医療施設診療所型療養環境基準3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel192 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護療養型医療施設認知症疾患型人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt介護療養型医療施設認知症疾患型人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護療養型医療施設認知症疾患型人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護療養型医療施設認知症疾患型人員配置区分3 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護療養型医療施設認知症疾患型人員配置区分4 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護療養型医療施設認知症疾患型人員配置区分5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel178 As System.Windows.Forms.Panel
    Friend WithEvents lbl介護療養型医療施設ユニット型認知症疾患型人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents opt介護療養型医療施設ユニット認知症疾患型人員配置区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt介護療養型医療施設ユニット認知症疾患型人員配置区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl夜間対応型訪問介護施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents lbl認知症対応型通所介護施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents lbl認知症対応型通所介護入浴介助加算 As System.Windows.Forms.Label
    Friend WithEvents lbl地域密着型介護老人福祉施設施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents lbl地域密着型介護老人福祉施設人員配置区分 As System.Windows.Forms.Label
    Friend WithEvents lbl地域密着型介護老人福祉施設機能訓練体制 As System.Windows.Forms.Label
    Friend WithEvents lbl地域密着型介護老人福祉施設常勤専従医師配置 As System.Windows.Forms.Label
    Friend WithEvents lbl地域密着型介護老人福祉施設精神科医師定期的診療指導 As System.Windows.Forms.Label
    Friend WithEvents lbl地域密着型介護老人福祉施設夜間勤務条件基準 As System.Windows.Forms.Label
    Friend WithEvents lbl地域密着型特定施設入居者介護施設等の区分 As System.Windows.Forms.Label
    Friend WithEvents lbl地域密着型特定施設入居者介護機能訓練指導体制 As System.Windows.Forms.Label
    Friend WithEvents lbl介護支援事業所担当 As System.Windows.Forms.Label
    Friend WithEvents lbl介護支援事業者メールアドレス As System.Windows.Forms.Label
    Friend WithEvents lbl介護支援事業者登録 As System.Windows.Forms.Label
    Friend WithEvents cmdAddNew As System.Windows.Forms.Button
    Friend WithEvents cmdFirst As System.Windows.Forms.Button
    Friend WithEvents cmdPrevious As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdLast As System.Windows.Forms.Button
    Friend WithEvents btn登録抹消 As System.Windows.Forms.Button
    Friend WithEvents lbl訪問介護割引率 As System.Windows.Forms.Label
    Friend WithEvents txt訪問介護割引率 As System.Windows.Forms.TextBox
    Friend WithEvents lbl訪問介護割引率単位 As System.Windows.Forms.Label
    Friend WithEvents lbl訪問入浴割引率 As System.Windows.Forms.Label
    Friend WithEvents txt訪問入浴割引率 As System.Windows.Forms.TextBox
    Friend WithEvents lbl訪問入浴割引率単位 As System.Windows.Forms.Label
    Friend WithEvents lbl通所介護割引率 As System.Windows.Forms.Label
    Friend WithEvents txt通所介護割引率 As System.Windows.Forms.TextBox
    Friend WithEvents lbl通所介護割引率単位 As System.Windows.Forms.Label
    Friend WithEvents lbl短期入所生活割引率 As System.Windows.Forms.Label
    Friend WithEvents txt短期入所生活割引率 As System.Windows.Forms.TextBox
    Friend WithEvents lbl短期入所生活割引率単位 As System.Windows.Forms.Label
    Friend WithEvents lbl痴呆対応型割引率 As System.Windows.Forms.Label
    Friend WithEvents txt痴呆対応型割引率 As System.Windows.Forms.TextBox
    Friend WithEvents lbl痴呆対応型割引率単位 As System.Windows.Forms.Label
    Friend WithEvents lbl特定施設割引率 As System.Windows.Forms.Label
    Friend WithEvents txt特定施設割引率 As System.Windows.Forms.TextBox
    Friend WithEvents lbl特定施設割引率単位 As System.Windows.Forms.Label
    Friend WithEvents lbl介護老人福祉施設割引率 As System.Windows.Forms.Label
    Friend WithEvents txt介護老人福祉施設割引率 As System.Windows.Forms.TextBox
    Friend WithEvents lbl介護老人福祉施設割引率単位 As System.Windows.Forms.Label
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
End Class
