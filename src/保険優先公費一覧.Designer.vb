Partial Class 保険優先公費一覧
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.氏名 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.opt保険優先公費16 = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.opt保険優先公費11 = New System.Windows.Forms.RadioButton()
        Me.opt保険優先公費3 = New System.Windows.Forms.RadioButton()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Panel165 = New System.Windows.Forms.Panel()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.opt保険優先公費10 = New System.Windows.Forms.RadioButton()
        Me.opt保険優先公費7 = New System.Windows.Forms.RadioButton()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.opt保険優先公費6 = New System.Windows.Forms.RadioButton()
        Me.opt保険優先公費2 = New System.Windows.Forms.RadioButton()
        Me.opt保険優先公費4 = New System.Windows.Forms.RadioButton()
        Me.opt保険優先公費1 = New System.Windows.Forms.RadioButton()
        Me.opt保険優先公費5 = New System.Windows.Forms.RadioButton()
        Me.opt保険優先公費13 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.opt保険優先公費14 = New System.Windows.Forms.RadioButton()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.opt保険優先公費12 = New System.Windows.Forms.RadioButton()
        Me.opt保険優先公費15 = New System.Windows.Forms.RadioButton()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel156 = New System.Windows.Forms.Panel()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Panel147 = New System.Windows.Forms.Panel()
        Me.Panel138 = New System.Windows.Forms.Panel()
        Me.Panel120 = New System.Windows.Forms.Panel()
        Me.Panel111 = New System.Windows.Forms.Panel()
        Me.Panel102 = New System.Windows.Forms.Panel()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel164 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Panel155 = New System.Windows.Forms.Panel()
        Me.Panel146 = New System.Windows.Forms.Panel()
        Me.Panel137 = New System.Windows.Forms.Panel()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Panel119 = New System.Windows.Forms.Panel()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.Panel101 = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel163 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel154 = New System.Windows.Forms.Panel()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Panel145 = New System.Windows.Forms.Panel()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Panel136 = New System.Windows.Forms.Panel()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Panel118 = New System.Windows.Forms.Panel()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Panel100 = New System.Windows.Forms.Panel()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel162 = New System.Windows.Forms.Panel()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel153 = New System.Windows.Forms.Panel()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Panel144 = New System.Windows.Forms.Panel()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Panel135 = New System.Windows.Forms.Panel()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Panel117 = New System.Windows.Forms.Panel()
        Me.Panel108 = New System.Windows.Forms.Panel()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel161 = New System.Windows.Forms.Panel()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel152 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Panel143 = New System.Windows.Forms.Panel()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Panel134 = New System.Windows.Forms.Panel()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Panel116 = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Panel107 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel160 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel151 = New System.Windows.Forms.Panel()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Panel142 = New System.Windows.Forms.Panel()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Panel133 = New System.Windows.Forms.Panel()
        Me.Panel115 = New System.Windows.Forms.Panel()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel159 = New System.Windows.Forms.Panel()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel150 = New System.Windows.Forms.Panel()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Panel141 = New System.Windows.Forms.Panel()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Panel132 = New System.Windows.Forms.Panel()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Panel114 = New System.Windows.Forms.Panel()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Panel105 = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel158 = New System.Windows.Forms.Panel()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel149 = New System.Windows.Forms.Panel()
        Me.Panel140 = New System.Windows.Forms.Panel()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Panel131 = New System.Windows.Forms.Panel()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Panel104 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Panel95 = New System.Windows.Forms.Panel()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel157 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel148 = New System.Windows.Forms.Panel()
        Me.Panel139 = New System.Windows.Forms.Panel()
        Me.Panel130 = New System.Windows.Forms.Panel()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.Panel103 = New System.Windows.Forms.Panel()
        Me.Panel94 = New System.Windows.Forms.Panel()
        Me.opt保険優先公費9 = New System.Windows.Forms.RadioButton()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.opt保険優先公費8 = New System.Windows.Forms.RadioButton()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.整理番号 = New System.Windows.Forms.TextBox()
        Me.公費給付BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.実施年月 = New System.Windows.Forms.TextBox()
        Me.btnヘルプ = New System.Windows.Forms.Button()
        Me.btn戻る = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.btn生活保護対象者 = New System.Windows.Forms.Button()
        Me.公費給付BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.公費給付TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.公費給付TableAdapter()
        Me.TableAdapterManager = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.Panel165.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.Panel147.SuspendLayout()
        Me.Panel138.SuspendLayout()
        Me.Panel120.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel102.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel164.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.Panel146.SuspendLayout()
        Me.Panel137.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel101.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel163.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel154.SuspendLayout()
        Me.Panel145.SuspendLayout()
        Me.Panel136.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel109.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel162.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel153.SuspendLayout()
        Me.Panel144.SuspendLayout()
        Me.Panel135.SuspendLayout()
        Me.Panel117.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel152.SuspendLayout()
        Me.Panel143.SuspendLayout()
        Me.Panel134.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.Panel142.SuspendLayout()
        Me.Panel133.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel150.SuspendLayout()
        Me.Panel141.SuspendLayout()
        Me.Panel132.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel105.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel149.SuspendLayout()
        Me.Panel140.SuspendLayout()
        Me.Panel131.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel104.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel148.SuspendLayout()
        Me.Panel139.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel103.SuspendLayout()
        Me.Panel94.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.公費給付BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.公費給付BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel238.SuspendLayout()
        Me.SuspendLayout()
        '
        '氏名
        '
        Me.氏名.Font = New System.Drawing.Font("HG正楷書体-PRO", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名.Location = New System.Drawing.Point(97, 43)
        Me.氏名.Name = "氏名"
        Me.氏名.Size = New System.Drawing.Size(120, 26)
        Me.氏名.TabIndex = 37
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(7, 5)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(202, 117)
        Me.Label61.TabIndex = 12
        Me.Label61.Text = "訪問看護、介護予防訪問看護、訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、介護予防訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、居宅療養管理指導、介護予" &
    "防居宅療養管理指導、通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、介護予防通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、短期入所療養介護、介護予防短期入所療養介護、" &
    "介護保健施設サービス及び介護療養施設サービスの医療系サービスの全て"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(14, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 12)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "１"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(6, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "項番"
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(7, 5)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(202, 46)
        Me.Label53.TabIndex = 12
        Me.Label53.Text = "介護老人保健施設サービスを含め医療系サービス(介護予防サービスを含む)の全て"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(7, 5)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(202, 65)
        Me.Label69.TabIndex = 12
        Me.Label69.Text = "訪問看護、介護予防訪問看護、医療機関の訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、医療機関の介護予防訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ、居宅療養管" &
    "理指導、介護予防居宅療養管理指導及び介護療養施設サービス"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(17, 11)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(11, 12)
        Me.Label38.TabIndex = 12
        Me.Label38.Text = "3"
        '
        'opt保険優先公費16
        '
        Me.opt保険優先公費16.AutoSize = True
        Me.opt保険優先公費16.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費16.Name = "opt保険優先公費16"
        Me.opt保険優先公費16.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費16.TabIndex = 0
        Me.opt保険優先公費16.TabStop = True
        Me.opt保険優先公費16.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(16, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(11, 12)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "2"
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(7, 5)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(202, 46)
        Me.Label125.TabIndex = 12
        Me.Label125.Text = "訪問介護、介護予防訪問介護、夜間対応型訪問介護"
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(8, 5)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(202, 46)
        Me.Label77.TabIndex = 12
        Me.Label77.Text = "同上"
        '
        'opt保険優先公費11
        '
        Me.opt保険優先公費11.AutoSize = True
        Me.opt保険優先公費11.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費11.Name = "opt保険優先公費11"
        Me.opt保険優先公費11.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費11.TabIndex = 0
        Me.opt保険優先公費11.TabStop = True
        Me.opt保険優先公費11.UseVisualStyleBackColor = True
        '
        'opt保険優先公費3
        '
        Me.opt保険優先公費3.AutoSize = True
        Me.opt保険優先公費3.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費3.Name = "opt保険優先公費3"
        Me.opt保険優先公費3.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費3.TabIndex = 0
        Me.opt保険優先公費3.TabStop = True
        Me.opt保険優先公費3.UseVisualStyleBackColor = True
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(7, 5)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(202, 46)
        Me.Label133.TabIndex = 12
        Me.Label133.Text = "訪問介護、介護予防訪問介護"
        '
        'Panel165
        '
        Me.Panel165.BackColor = System.Drawing.SystemColors.Info
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel165.Controls.Add(Me.Label149)
        Me.Panel165.Location = New System.Drawing.Point(804, 1612)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(222, 57)
        Me.Panel165.TabIndex = 0
        '
        'Label149
        '
        Me.Label149.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(7, 5)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(202, 46)
        Me.Label149.TabIndex = 12
        Me.Label149.Text = "介護保険の給付対象と同様"
        '
        'opt保険優先公費10
        '
        Me.opt保険優先公費10.AutoSize = True
        Me.opt保険優先公費10.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費10.Name = "opt保険優先公費10"
        Me.opt保険優先公費10.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費10.TabIndex = 0
        Me.opt保険優先公費10.TabStop = True
        Me.opt保険優先公費10.UseVisualStyleBackColor = True
        '
        'opt保険優先公費7
        '
        Me.opt保険優先公費7.AutoSize = True
        Me.opt保険優先公費7.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費7.Name = "opt保険優先公費7"
        Me.opt保険優先公費7.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費7.TabIndex = 0
        Me.opt保険優先公費7.TabStop = True
        Me.opt保険優先公費7.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Location = New System.Drawing.Point(500, 1680)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(512, 15)
        Me.Label110.TabIndex = 1
        Me.Label110.Text = "※　ただし、保険料滞納による介護給付等の額の減少分については公費負担しない。"
        '
        'opt保険優先公費6
        '
        Me.opt保険優先公費6.AutoSize = True
        Me.opt保険優先公費6.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費6.Name = "opt保険優先公費6"
        Me.opt保険優先公費6.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費6.TabIndex = 0
        Me.opt保険優先公費6.TabStop = True
        Me.opt保険優先公費6.UseVisualStyleBackColor = True
        '
        'opt保険優先公費2
        '
        Me.opt保険優先公費2.AutoSize = True
        Me.opt保険優先公費2.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費2.Name = "opt保険優先公費2"
        Me.opt保険優先公費2.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費2.TabIndex = 0
        Me.opt保険優先公費2.TabStop = True
        Me.opt保険優先公費2.UseVisualStyleBackColor = True
        '
        'opt保険優先公費4
        '
        Me.opt保険優先公費4.AutoSize = True
        Me.opt保険優先公費4.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費4.Name = "opt保険優先公費4"
        Me.opt保険優先公費4.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費4.TabIndex = 0
        Me.opt保険優先公費4.TabStop = True
        Me.opt保険優先公費4.UseVisualStyleBackColor = True
        '
        'opt保険優先公費1
        '
        Me.opt保険優先公費1.AutoSize = True
        Me.opt保険優先公費1.Location = New System.Drawing.Point(47, 14)
        Me.opt保険優先公費1.Name = "opt保険優先公費1"
        Me.opt保険優先公費1.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費1.TabIndex = 0
        Me.opt保険優先公費1.TabStop = True
        Me.opt保険優先公費1.UseVisualStyleBackColor = True
        '
        'opt保険優先公費5
        '
        Me.opt保険優先公費5.AutoSize = True
        Me.opt保険優先公費5.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費5.Name = "opt保険優先公費5"
        Me.opt保険優先公費5.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費5.TabIndex = 0
        Me.opt保険優先公費5.TabStop = True
        Me.opt保険優先公費5.UseVisualStyleBackColor = True
        '
        'opt保険優先公費13
        '
        Me.opt保険優先公費13.AutoSize = True
        Me.opt保険優先公費13.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費13.Name = "opt保険優先公費13"
        Me.opt保険優先公費13.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費13.TabIndex = 0
        Me.opt保険優先公費13.TabStop = True
        Me.opt保険優先公費13.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(31, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "負担割合"
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(7, 6)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(202, 78)
        Me.Label85.TabIndex = 12
        Me.Label85.Text = "介護老人保健施設サービスを含め医療系サービス  (介護予防サービスを含む)の全て（ただし、介護" &
    "老人保健施設サービスにおいては緊急時施設療養費に限る）"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(4, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(118, 136)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "介護保険の給付対象サービス"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(17, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "10"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(37, 18)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(23, 12)
        Me.Label147.TabIndex = 12
        Me.Label147.Text = "100"
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(29, 37)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(54, 29)
        Me.Label82.TabIndex = 12
        Me.Label82.Text = "医療手帳" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保健手帳" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(4, 6)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(118, 39)
        Me.Label120.TabIndex = 12
        Me.Label120.Text = "障害者施策利用者への支援措置"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(30, 17)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 12)
        Me.Label50.TabIndex = 12
        Me.Label50.Text = "被爆者手帳"
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(22, 11)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(80, 29)
        Me.Label106.TabIndex = 12
        Me.Label106.Text = "石綿健康被害     医療手帳　　　　　　　　　　　　　"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(36, 17)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(53, 12)
        Me.Label98.TabIndex = 12
        Me.Label98.Text = "医療手帳"
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(4, 6)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(118, 39)
        Me.Label104.TabIndex = 12
        Me.Label104.Text = "指定疾病にかかる医療"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(36, 17)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(53, 12)
        Me.Label90.TabIndex = 12
        Me.Label90.Text = "医療手帳"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(18, 10)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 12)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "21"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(34, 17)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(53, 12)
        Me.Label74.TabIndex = 12
        Me.Label74.Text = "受給者証"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(36, 17)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(53, 12)
        Me.Label66.TabIndex = 12
        Me.Label66.Text = "受給者証"
        '
        'opt保険優先公費14
        '
        Me.opt保険優先公費14.AutoSize = True
        Me.opt保険優先公費14.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費14.Name = "opt保険優先公費14"
        Me.opt保険優先公費14.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費14.TabIndex = 0
        Me.opt保険優先公費14.TabStop = True
        Me.opt保険優先公費14.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(7, 5)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(202, 46)
        Me.Label101.TabIndex = 12
        Me.Label101.Text = "介護老人保健施設サービスを含め医療系サービス  (介護予防サービスを含む)の全て"
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(7, 5)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(202, 46)
        Me.Label93.TabIndex = 12
        Me.Label93.Text = "介護老人保健施設サービスを含め医療系サービス  (介護予防サービスを含む)の全て"
        '
        'opt保険優先公費12
        '
        Me.opt保険優先公費12.AutoSize = True
        Me.opt保険優先公費12.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費12.Name = "opt保険優先公費12"
        Me.opt保険優先公費12.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費12.TabIndex = 0
        Me.opt保険優先公費12.TabStop = True
        Me.opt保険優先公費12.UseVisualStyleBackColor = True
        '
        'opt保険優先公費15
        '
        Me.opt保険優先公費15.AutoSize = True
        Me.opt保険優先公費15.Location = New System.Drawing.Point(47, 19)
        Me.opt保険優先公費15.Name = "opt保険優先公費15"
        Me.opt保険優先公費15.Size = New System.Drawing.Size(14, 13)
        Me.opt保険優先公費15.TabIndex = 0
        Me.opt保険優先公費15.TabStop = True
        Me.opt保険優先公費15.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(7, 5)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(202, 67)
        Me.Label109.TabIndex = 12
        Me.Label109.Text = "介護老人保健施設サービスを含め医療系サービス  (介護予防サービスを含む)の全て　(ただし、介護保険施設サービスにおいては" &
    "緊急時施設療養費に限る)"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(9, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 30)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "法別" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "番号" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label144
        '
        Me.Label144.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.Location = New System.Drawing.Point(4, 6)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(118, 39)
        Me.Label144.TabIndex = 12
        Me.Label144.Text = "介護保険の給付対象サービス"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(36, 17)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(53, 12)
        Me.Label58.TabIndex = 12
        Me.Label58.Text = "受給者証"
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(5, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(106, 104)
        Me.Label71.TabIndex = 12
        Me.Label71.Text = "先天性血液凝固因子障害統治領研究事業について(平成元年7月24日健医発厚生省保健医療局長通知)　｢治療" &
    "研究に係わる医療の給付」"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.SystemColors.Info
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel30.Controls.Add(Me.Label29)
        Me.Panel30.Location = New System.Drawing.Point(803, 1460)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(222, 153)
        Me.Panel30.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(7, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(202, 91)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "介護保険の給付対象と同様"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(5, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(107, 40)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "介護保険優先" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "利用者本人負担額がある"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(5, 6)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(107, 40)
        Me.Label100.TabIndex = 12
        Me.Label100.Text = "介護保険を優先、残りを全額公費" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（※）"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(17, 11)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(11, 12)
        Me.Label62.TabIndex = 12
        Me.Label62.Text = "6"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(17, 11)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(11, 12)
        Me.Label86.TabIndex = 12
        Me.Label86.Text = "9"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(17, 11)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(11, 12)
        Me.Label54.TabIndex = 12
        Me.Label54.Text = "5"
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(5, 6)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(107, 40)
        Me.Label148.TabIndex = 12
        Me.Label148.Text = "介護保険優先" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "利用者本人負担額がある。"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(33, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(166, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "介護保険と関連する給付対象"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(17, 11)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(17, 12)
        Me.Label134.TabIndex = 12
        Me.Label134.Text = "14"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(7, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(202, 94)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "医療機関の短期入所療養介護、医療機関の介護予防短期入所療養介護及び介護療養施設サービス" &
    "にかかる特定診療費並びに介護老人保健施設の短期入所療養介護施設サービスにかかる" &
    "特別療養費"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(17, 11)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(11, 12)
        Me.Label78.TabIndex = 12
        Me.Label78.Text = "8"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(17, 11)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(11, 12)
        Me.Label70.TabIndex = 12
        Me.Label70.Text = "7"
        '
        'Label140
        '
        Me.Label140.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(5, 6)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(107, 40)
        Me.Label140.TabIndex = 12
        Me.Label140.Text = "介護保険を優先、残りを全額公費"
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(5, 6)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(107, 40)
        Me.Label132.TabIndex = 12
        Me.Label132.Text = "介護保険を優先、残りを全額公費" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（※）"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(1, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(256, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "　該当する項目にチェックを入れてください。"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label110)
        Me.Panel3.Controls.Add(Me.Panel165)
        Me.Panel3.Controls.Add(Me.Panel30)
        Me.Panel3.Controls.Add(Me.Panel156)
        Me.Panel3.Controls.Add(Me.Panel147)
        Me.Panel3.Controls.Add(Me.Panel138)
        Me.Panel3.Controls.Add(Me.Panel120)
        Me.Panel3.Controls.Add(Me.Panel111)
        Me.Panel3.Controls.Add(Me.Panel102)
        Me.Panel3.Controls.Add(Me.Panel93)
        Me.Panel3.Controls.Add(Me.Panel84)
        Me.Panel3.Controls.Add(Me.Panel75)
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
    End Sub

End Class
