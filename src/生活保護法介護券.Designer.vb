<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 生活保護法介護券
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

    ''' <summary>
    ''' Creates every control. InitializeComponentPart2 and Part3 set most of them; this part sets the
    ''' rest (the header fields, the service check boxes, the 有/無 buttons those parts leave out) and
    ''' places the form.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.介護療養型医療施設介護保険 = New System.Windows.Forms.Panel()
        Me.介護療養型医療施設精神 = New System.Windows.Forms.Panel()
        Me.介護療養型医療施設結核 = New System.Windows.Forms.Panel()
        Me.介護老人保険施設その他 = New System.Windows.Forms.Panel()
        Me.介護老人保険施設介護保険 = New System.Windows.Forms.Panel()
        Me.介護老人保険施設精神 = New System.Windows.Forms.Panel()
        Me.介護老人保険施設結核 = New System.Windows.Forms.Panel()
        Me.介護老人福祉施設その他 = New System.Windows.Forms.Panel()
        Me.介護老人福祉施設介護保険 = New System.Windows.Forms.Panel()
        Me.介護老人福祉施設精神 = New System.Windows.Forms.Panel()
        Me.介護老人福祉施設結核 = New System.Windows.Forms.Panel()
        Me.居宅介護支援その他 = New System.Windows.Forms.Panel()
        Me.居宅介護支援介護保険 = New System.Windows.Forms.Panel()
        Me.居宅介護支援精神 = New System.Windows.Forms.Panel()
        Me.居宅介護支援結核 = New System.Windows.Forms.Panel()
        Me.居宅療養管理指導その他 = New System.Windows.Forms.Panel()
        Me.居宅療養管理指導介護保険 = New System.Windows.Forms.Panel()
        Me.居宅療養管理指導精神 = New System.Windows.Forms.Panel()
        Me.居宅療養管理指導結核 = New System.Windows.Forms.Panel()
        Me.特定施設入所者生活介護その他 = New System.Windows.Forms.Panel()
        Me.特定施設入所者生活介護介護保険 = New System.Windows.Forms.Panel()
        Me.特定施設入所者生活介護精神 = New System.Windows.Forms.Panel()
        Me.特定施設入所者生活介護結核 = New System.Windows.Forms.Panel()
        Me.痴呆対応型共同生活介護その他 = New System.Windows.Forms.Panel()
        Me.痴呆対応型共同生活介護介護保険 = New System.Windows.Forms.Panel()
        Me.痴呆対応型共同生活介護精神 = New System.Windows.Forms.Panel()
        Me.痴呆対応型共同生活介護結核 = New System.Windows.Forms.Panel()
        Me.短期入所生活介護その他 = New System.Windows.Forms.Panel()
        Me.短期入所生活介護介護保険 = New System.Windows.Forms.Panel()
        Me.短期入所生活介護精神 = New System.Windows.Forms.Panel()
        Me.短期入所生活介護結核 = New System.Windows.Forms.Panel()
        Me.短期入所療養介護その他 = New System.Windows.Forms.Panel()
        Me.短期入所療養介護介護保険 = New System.Windows.Forms.Panel()
        Me.短期入所療養介護精神 = New System.Windows.Forms.Panel()
        Me.短期入所療養介護結核 = New System.Windows.Forms.Panel()
        Me.福祉用具貸与その他 = New System.Windows.Forms.Panel()
        Me.福祉用具貸与介護保険 = New System.Windows.Forms.Panel()
        Me.福祉用具貸与精神 = New System.Windows.Forms.Panel()
        Me.福祉用具貸与結核 = New System.Windows.Forms.Panel()
        Me.訪問リハその他 = New System.Windows.Forms.Panel()
        Me.訪問リハ介護保険 = New System.Windows.Forms.Panel()
        Me.訪問リハ精神 = New System.Windows.Forms.Panel()
        Me.訪問リハ結核 = New System.Windows.Forms.Panel()
        Me.訪問介護その他 = New System.Windows.Forms.Panel()
        Me.訪問介護介護保険 = New System.Windows.Forms.Panel()
        Me.訪問介護精神 = New System.Windows.Forms.Panel()
        Me.訪問介護結核 = New System.Windows.Forms.Panel()
        Me.訪問入浴介護その他 = New System.Windows.Forms.Panel()
        Me.訪問入浴介護介護保険 = New System.Windows.Forms.Panel()
        Me.訪問入浴介護精神 = New System.Windows.Forms.Panel()
        Me.訪問入浴介護結核 = New System.Windows.Forms.Panel()
        Me.訪問看護その他 = New System.Windows.Forms.Panel()
        Me.訪問看護介護保険 = New System.Windows.Forms.Panel()
        Me.訪問看護精神 = New System.Windows.Forms.Panel()
        Me.訪問看護結核 = New System.Windows.Forms.Panel()
        Me.通所リハその他 = New System.Windows.Forms.Panel()
        Me.通所リハ介護保険 = New System.Windows.Forms.Panel()
        Me.通所リハ精神 = New System.Windows.Forms.Panel()
        Me.通所リハ結核 = New System.Windows.Forms.Panel()
        Me.通所介護その他 = New System.Windows.Forms.Panel()
        Me.通所介護介護保険 = New System.Windows.Forms.Panel()
        Me.通所介護精神 = New System.Windows.Forms.Panel()
        Me.通所介護結核 = New System.Windows.Forms.Panel()
        Me.介護療養型医療施設その他有 = New System.Windows.Forms.RadioButton()
        Me.介護療養型医療施設その他無 = New System.Windows.Forms.RadioButton()
        Me.介護療養型医療施設介護保険有 = New System.Windows.Forms.RadioButton()
        Me.介護療養型医療施設介護保険無 = New System.Windows.Forms.RadioButton()
        Me.介護療養型医療施設精神有 = New System.Windows.Forms.RadioButton()
        Me.介護療養型医療施設精神無 = New System.Windows.Forms.RadioButton()
        Me.介護療養型医療施設結核有 = New System.Windows.Forms.RadioButton()
        Me.介護療養型医療施設結核無 = New System.Windows.Forms.RadioButton()
        Me.介護老人保健施設その他有 = New System.Windows.Forms.RadioButton()
        Me.介護老人保健施設その他無 = New System.Windows.Forms.RadioButton()
        Me.介護老人保険施設介護保険有 = New System.Windows.Forms.RadioButton()
        Me.介護老人保険施設介護保険無 = New System.Windows.Forms.RadioButton()
        Me.介護老人保険施設精神有 = New System.Windows.Forms.RadioButton()
        Me.介護老人保険施設精神無 = New System.Windows.Forms.RadioButton()
        Me.介護老人保険施設結核有 = New System.Windows.Forms.RadioButton()
        Me.介護老人保険施設結核無 = New System.Windows.Forms.RadioButton()
        Me.介護老人福祉施設その他有 = New System.Windows.Forms.RadioButton()
        Me.介護老人福祉施設その他無 = New System.Windows.Forms.RadioButton()
        Me.介護老人福祉施設介護保険有 = New System.Windows.Forms.RadioButton()
        Me.介護老人福祉施設介護保険無 = New System.Windows.Forms.RadioButton()
        Me.介護老人福祉施設精神有 = New System.Windows.Forms.RadioButton()
        Me.介護老人福祉施設精神無 = New System.Windows.Forms.RadioButton()
        Me.介護老人福祉施設結核有 = New System.Windows.Forms.RadioButton()
        Me.介護老人福祉施設結核無 = New System.Windows.Forms.RadioButton()
        Me.居宅介護支援その他有 = New System.Windows.Forms.RadioButton()
        Me.居宅介護支援その他無 = New System.Windows.Forms.RadioButton()
        Me.居宅介護支援介護保険有 = New System.Windows.Forms.RadioButton()
        Me.居宅介護支援介護保険無 = New System.Windows.Forms.RadioButton()
        Me.居宅介護支援精神有 = New System.Windows.Forms.RadioButton()
        Me.居宅介護支援精神無 = New System.Windows.Forms.RadioButton()
        Me.居宅介護支援結核有 = New System.Windows.Forms.RadioButton()
        Me.居宅介護支援結核無 = New System.Windows.Forms.RadioButton()
        Me.居宅療養管理指導その他有 = New System.Windows.Forms.RadioButton()
        Me.居宅療養管理指導その他無 = New System.Windows.Forms.RadioButton()
        Me.居宅療養管理指導介護保険有 = New System.Windows.Forms.RadioButton()
        Me.居宅療養管理指導介護保険無 = New System.Windows.Forms.RadioButton()
        Me.居宅療養管理指導精神有 = New System.Windows.Forms.RadioButton()
        Me.居宅療養管理指導精神無 = New System.Windows.Forms.RadioButton()
        Me.居宅療養管理指導結核有 = New System.Windows.Forms.RadioButton()
        Me.居宅療養管理指導結核無 = New System.Windows.Forms.RadioButton()
        Me.特定施設入所者生活介護その他有 = New System.Windows.Forms.RadioButton()
        Me.特定施設入所者生活介護その他無 = New System.Windows.Forms.RadioButton()
        Me.特定施設入所者生活介護介護保険有 = New System.Windows.Forms.RadioButton()
        Me.特定施設入所者生活介護介護保険無 = New System.Windows.Forms.RadioButton()
        Me.特定施設入所者生活介護精神有 = New System.Windows.Forms.RadioButton()
        Me.特定施設入所者生活介護精神無 = New System.Windows.Forms.RadioButton()
        Me.特定施設入所者生活介護結核有 = New System.Windows.Forms.RadioButton()
        Me.特定施設入所者生活介護結核無 = New System.Windows.Forms.RadioButton()
        Me.痴呆対応型共同生活介護その他有 = New System.Windows.Forms.RadioButton()
        Me.痴呆対応型共同生活介護その他無 = New System.Windows.Forms.RadioButton()
        Me.痴呆対応型共同生活介護介護保険有 = New System.Windows.Forms.RadioButton()
        Me.痴呆対応型共同生活介護介護保険無 = New System.Windows.Forms.RadioButton()
        Me.痴呆対応型共同生活介護精神有 = New System.Windows.Forms.RadioButton()
        Me.痴呆対応型共同生活介護精神無 = New System.Windows.Forms.RadioButton()
        Me.痴呆対応型共同生活介護結核有 = New System.Windows.Forms.RadioButton()
        Me.痴呆対応型共同生活介護結核無 = New System.Windows.Forms.RadioButton()
        Me.短期入所生活介護その他有 = New System.Windows.Forms.RadioButton()
        Me.短期入所生活介護その他無 = New System.Windows.Forms.RadioButton()
        Me.短期入所生活介護介護保険有 = New System.Windows.Forms.RadioButton()
        Me.短期入所生活介護介護保険無 = New System.Windows.Forms.RadioButton()
        Me.短期入所生活介護精神有 = New System.Windows.Forms.RadioButton()
        Me.短期入所生活介護精神無 = New System.Windows.Forms.RadioButton()
        Me.短期入所生活介護結核有 = New System.Windows.Forms.RadioButton()
        Me.短期入所生活介護結核無 = New System.Windows.Forms.RadioButton()
        Me.短期入所療養介護その他有 = New System.Windows.Forms.RadioButton()
        Me.短期入所療養介護その他無 = New System.Windows.Forms.RadioButton()
        Me.短期入所療養介護介護保険有 = New System.Windows.Forms.RadioButton()
        Me.短期入所療養介護介護保険無 = New System.Windows.Forms.RadioButton()
        Me.短期入所療養介護精神有 = New System.Windows.Forms.RadioButton()
        Me.短期入所療養介護精神無 = New System.Windows.Forms.RadioButton()
        Me.短期入所療養介護結核有 = New System.Windows.Forms.RadioButton()
        Me.短期入所療養介護結核無 = New System.Windows.Forms.RadioButton()
        Me.福祉用具貸与その他有 = New System.Windows.Forms.RadioButton()
        Me.福祉用具貸与その他無 = New System.Windows.Forms.RadioButton()
        Me.福祉用具貸与介護保険有 = New System.Windows.Forms.RadioButton()
        Me.福祉用具貸与介護保険無 = New System.Windows.Forms.RadioButton()
        Me.福祉用具貸与精神有 = New System.Windows.Forms.RadioButton()
        Me.福祉用具貸与精神無 = New System.Windows.Forms.RadioButton()
        Me.福祉用具貸与結核有 = New System.Windows.Forms.RadioButton()
        Me.福祉用具貸与結核無 = New System.Windows.Forms.RadioButton()
        Me.訪問リハその他有 = New System.Windows.Forms.RadioButton()
        Me.訪問リハその他無 = New System.Windows.Forms.RadioButton()
        Me.訪問リハ介護保険有 = New System.Windows.Forms.RadioButton()
        Me.訪問リハ介護保険無 = New System.Windows.Forms.RadioButton()
        Me.訪問リハ精神有 = New System.Windows.Forms.RadioButton()
        Me.訪問リハ精神無 = New System.Windows.Forms.RadioButton()
        Me.訪問リハ結核有 = New System.Windows.Forms.RadioButton()
        Me.訪問リハ結核無 = New System.Windows.Forms.RadioButton()
        Me.訪問介護その他有 = New System.Windows.Forms.RadioButton()
        Me.訪問介護その他無 = New System.Windows.Forms.RadioButton()
        Me.訪問介護介護保険有 = New System.Windows.Forms.RadioButton()
        Me.訪問介護介護保険無 = New System.Windows.Forms.RadioButton()
        Me.訪問介護精神有 = New System.Windows.Forms.RadioButton()
        Me.訪問介護精神無 = New System.Windows.Forms.RadioButton()
        Me.訪問介護結核有 = New System.Windows.Forms.RadioButton()
        Me.訪問介護結核無 = New System.Windows.Forms.RadioButton()
        Me.訪問入浴介護その他有 = New System.Windows.Forms.RadioButton()
        Me.訪問入浴介護その他無 = New System.Windows.Forms.RadioButton()
        Me.訪問入浴介護介護保険有 = New System.Windows.Forms.RadioButton()
        Me.訪問入浴介護介護保険無 = New System.Windows.Forms.RadioButton()
        Me.訪問入浴介護精神有 = New System.Windows.Forms.RadioButton()
        Me.訪問入浴介護精神無 = New System.Windows.Forms.RadioButton()
        Me.訪問入浴介護結核有 = New System.Windows.Forms.RadioButton()
        Me.訪問入浴介護結核無 = New System.Windows.Forms.RadioButton()
        Me.訪問看護その他有 = New System.Windows.Forms.RadioButton()
        Me.訪問看護その他無 = New System.Windows.Forms.RadioButton()
        Me.訪問看護介護保険有 = New System.Windows.Forms.RadioButton()
        Me.訪問看護介護保険無 = New System.Windows.Forms.RadioButton()
        Me.訪問看護精神有 = New System.Windows.Forms.RadioButton()
        Me.訪問看護精神無 = New System.Windows.Forms.RadioButton()
        Me.訪問看護結核有 = New System.Windows.Forms.RadioButton()
        Me.訪問看護結核無 = New System.Windows.Forms.RadioButton()
        Me.通所リハその他有 = New System.Windows.Forms.RadioButton()
        Me.通所リハその他無 = New System.Windows.Forms.RadioButton()
        Me.通所リハ介護保険有 = New System.Windows.Forms.RadioButton()
        Me.通所リハ介護保険無 = New System.Windows.Forms.RadioButton()
        Me.通所リハ精神有 = New System.Windows.Forms.RadioButton()
        Me.通所リハ精神無 = New System.Windows.Forms.RadioButton()
        Me.通所リハ結核有 = New System.Windows.Forms.RadioButton()
        Me.通所リハ結核無 = New System.Windows.Forms.RadioButton()
        Me.通所介護その他有 = New System.Windows.Forms.RadioButton()
        Me.通所介護その他無 = New System.Windows.Forms.RadioButton()
        Me.通所介護介護保険有 = New System.Windows.Forms.RadioButton()
        Me.通所介護介護保険無 = New System.Windows.Forms.RadioButton()
        Me.通所介護精神有 = New System.Windows.Forms.RadioButton()
        Me.通所介護精神無 = New System.Windows.Forms.RadioButton()
        Me.通所介護結核有 = New System.Windows.Forms.RadioButton()
        Me.通所介護結核無 = New System.Windows.Forms.RadioButton()
        Me.txt公費負担者番号 = New System.Windows.Forms.TextBox()
        Me.介護療養型医療施設本人負担額 = New System.Windows.Forms.TextBox()
        Me.介護老人保険施設本人負担額 = New System.Windows.Forms.TextBox()
        Me.介護老人福祉施設本人負担額 = New System.Windows.Forms.TextBox()
        Me.保険者番号 = New System.Windows.Forms.TextBox()
        Me.公費給付率 = New System.Windows.Forms.TextBox()
        Me.受給者番号 = New System.Windows.Forms.TextBox()
        Me.実施年月 = New System.Windows.Forms.TextBox()
        Me.居宅介護支援本人負担額 = New System.Windows.Forms.TextBox()
        Me.居宅療養管理指導本人負担額 = New System.Windows.Forms.TextBox()
        Me.整理番号 = New System.Windows.Forms.TextBox()
        Me.有効期間1 = New System.Windows.Forms.TextBox()
        Me.有効期間2 = New System.Windows.Forms.TextBox()
        Me.特定施設入所者生活介護本人負担額 = New System.Windows.Forms.TextBox()
        Me.痴呆対応型共同生活介護本人負担額 = New System.Windows.Forms.TextBox()
        Me.短期入所生活介護本人負担額 = New System.Windows.Forms.TextBox()
        Me.短期入所療養介護本人負担額 = New System.Windows.Forms.TextBox()
        Me.福祉用具貸与本人負担額 = New System.Windows.Forms.TextBox()
        Me.被保険者番号 = New System.Windows.Forms.TextBox()
        Me.訪問リハ本人負担額 = New System.Windows.Forms.TextBox()
        Me.訪問介護本人負担額 = New System.Windows.Forms.TextBox()
        Me.訪問入浴介護本人負担額 = New System.Windows.Forms.TextBox()
        Me.訪問看護本人負担額 = New System.Windows.Forms.TextBox()
        Me.通所リハ本人負担額 = New System.Windows.Forms.TextBox()
        Me.通所介護本人負担額 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.chk併用 = New System.Windows.Forms.CheckBox()
        Me.chk単独 = New System.Windows.Forms.CheckBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btn戻る = New System.Windows.Forms.Button()
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.公費給付BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.公費給付TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.公費給付TableAdapter()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.公費給付BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 201
        Me.Label2.Text = "整理番号："
        '
        '整理番号
        '
        Me.整理番号.Location = New System.Drawing.Point(110, 17)
        Me.整理番号.Name = "整理番号"
        Me.整理番号.Size = New System.Drawing.Size(60, 19)
        Me.整理番号.TabIndex = 202
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 203
        Me.Label3.Text = "実施年月："
        '
        '実施年月
        '
        Me.実施年月.Location = New System.Drawing.Point(110, 44)
        Me.実施年月.Name = "実施年月"
        Me.実施年月.Size = New System.Drawing.Size(80, 19)
        Me.実施年月.TabIndex = 204
        '
        '公費給付率
        '
        Me.公費給付率.Location = New System.Drawing.Point(110, 71)
        Me.公費給付率.Name = "公費給付率"
        Me.公費給付率.Size = New System.Drawing.Size(40, 19)
        Me.公費給付率.TabIndex = 205
        '
        'btn戻る
        '
        Me.btn戻る.Location = New System.Drawing.Point(880, 60)
        Me.btn戻る.Name = "btn戻る"
        Me.btn戻る.Size = New System.Drawing.Size(75, 35)
        Me.btn戻る.TabIndex = 206
        Me.btn戻る.Text = "戻る"
        Me.btn戻る.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 207
        Me.Label1.Text = "生活保護法介護券"
        Me.Label1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 12)
        Me.Label5.TabIndex = 208
        Me.Label5.Text = "公費負担者番号"
        '
        'txt公費負担者番号
        '
        Me.txt公費負担者番号.Location = New System.Drawing.Point(110, 24)
        Me.txt公費負担者番号.Name = "txt公費負担者番号"
        Me.txt公費負担者番号.Size = New System.Drawing.Size(100, 19)
        Me.txt公費負担者番号.TabIndex = 209
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(240, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 210
        Me.Label6.Text = "受給者番号"
        '
        '受給者番号
        '
        Me.受給者番号.Location = New System.Drawing.Point(310, 24)
        Me.受給者番号.Name = "受給者番号"
        Me.受給者番号.Size = New System.Drawing.Size(100, 19)
        Me.受給者番号.TabIndex = 211
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(490, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 212
        Me.Label7.Text = "有効期間"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 213
        Me.Label8.Text = "保険者番号"
        '
        '保険者番号
        '
        Me.保険者番号.Location = New System.Drawing.Point(110, 64)
        Me.保険者番号.Name = "保険者番号"
        Me.保険者番号.Size = New System.Drawing.Size(100, 19)
        Me.保険者番号.TabIndex = 214
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(240, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 215
        Me.Label9.Text = "被保険者番号"
        '
        '被保険者番号
        '
        Me.被保険者番号.Location = New System.Drawing.Point(310, 64)
        Me.被保険者番号.Name = "被保険者番号"
        Me.被保険者番号.Size = New System.Drawing.Size(100, 19)
        Me.被保険者番号.TabIndex = 216
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(490, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 217
        Me.Label10.Text = "単独／併用"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(740, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(221, 12)
        Me.Label13.TabIndex = 218
        Me.Label13.Text = "（単独：公費のみ　併用：介護保険と）"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 100)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(593, 12)
        Me.Label14.TabIndex = 219
        Me.Label14.Text = "対象となるサービスにチェックし、他法給付の有無と本人負担額（月額）を入力して「戻る」で保存します。"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(209, 12)
        Me.Label15.TabIndex = 220
        Me.Label15.Text = "※本人負担額は円単位で入力します。"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(40, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 12)
        Me.Label12.TabIndex = 221
        Me.Label12.Text = "介護券の対象サービス"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(40, 174)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 12)
        Me.Label11.TabIndex = 222
        Me.Label11.Text = "サービスの種類"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(40, 197)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(68, 16)
        Me.CheckBox1.TabIndex = 223
        Me.CheckBox1.Text = "訪問介護"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(40, 223)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(92, 16)
        Me.CheckBox2.TabIndex = 224
        Me.CheckBox2.Text = "訪問入浴介護"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(40, 249)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(92, 16)
        Me.CheckBox3.TabIndex = 225
        Me.CheckBox3.Text = "福祉用具貸与"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(40, 301)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox4.TabIndex = 226
        Me.CheckBox4.Text = "訪問リハビリテーション"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(40, 275)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(68, 16)
        Me.CheckBox5.TabIndex = 227
        Me.CheckBox5.Text = "訪問看護"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(40, 327)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(68, 16)
        Me.CheckBox6.TabIndex = 228
        Me.CheckBox6.Text = "通所介護"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(40, 354)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox7.TabIndex = 229
        Me.CheckBox7.Text = "通所リハビリテーション"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(40, 379)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox8.TabIndex = 230
        Me.CheckBox8.Text = "居宅療養管理指導"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(40, 405)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox9.TabIndex = 231
        Me.CheckBox9.Text = "短期入所生活介護"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(40, 432)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox10.TabIndex = 232
        Me.CheckBox10.Text = "短期入所療養介護"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(40, 457)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox11.TabIndex = 233
        Me.CheckBox11.Text = "痴呆対応型共同生活介護"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(40, 483)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(152, 16)
        Me.CheckBox12.TabIndex = 234
        Me.CheckBox12.Text = "特定施設入所者生活介護"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(40, 509)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox13.TabIndex = 235
        Me.CheckBox13.Text = "介護老人福祉施設"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(40, 535)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(116, 16)
        Me.CheckBox14.TabIndex = 236
        Me.CheckBox14.Text = "介護老人保健施設"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(40, 561)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(128, 16)
        Me.CheckBox15.TabIndex = 237
        Me.CheckBox15.Text = "介護療養型医療施設"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(40, 587)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(92, 16)
        Me.CheckBox16.TabIndex = 238
        Me.CheckBox16.Text = "居宅介護支援"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        '訪問介護その他
        '
        Me.訪問介護その他.Controls.Add(Me.訪問介護その他無)
        Me.訪問介護その他.Controls.Add(Me.訪問介護その他有)
        Me.訪問介護その他.Location = New System.Drawing.Point(653, 194)
        Me.訪問介護その他.Name = "訪問介護その他"
        Me.訪問介護その他.Size = New System.Drawing.Size(107, 22)
        Me.訪問介護その他.TabIndex = 7
        '
        '通所リハその他
        '
        Me.通所リハその他.Controls.Add(Me.通所リハその他無)
        Me.通所リハその他.Controls.Add(Me.通所リハその他有)
        Me.通所リハその他.Location = New System.Drawing.Point(653, 351)
        Me.通所リハその他.Name = "通所リハその他"
        Me.通所リハその他.Size = New System.Drawing.Size(107, 22)
        Me.通所リハその他.TabIndex = 7
        '
        '訪問介護介護保険無
        '
        Me.訪問介護介護保険無.AutoSize = True
        Me.訪問介護介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.訪問介護介護保険無.Name = "訪問介護介護保険無"
        Me.訪問介護介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.訪問介護介護保険無.TabIndex = 0
        Me.訪問介護介護保険無.TabStop = True
        Me.訪問介護介護保険無.Tag = "2"
        Me.訪問介護介護保険無.Text = "無"
        Me.訪問介護介護保険無.UseVisualStyleBackColor = True
        '
        '訪問介護介護保険有
        '
        Me.訪問介護介護保険有.AutoSize = True
        Me.訪問介護介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.訪問介護介護保険有.Name = "訪問介護介護保険有"
        Me.訪問介護介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.訪問介護介護保険有.TabIndex = 0
        Me.訪問介護介護保険有.TabStop = True
        Me.訪問介護介護保険有.Tag = "1"
        Me.訪問介護介護保険有.Text = "有"
        Me.訪問介護介護保険有.UseVisualStyleBackColor = True
        '
        '訪問介護結核無
        '
        Me.訪問介護結核無.AutoSize = True
        Me.訪問介護結核無.Location = New System.Drawing.Point(64, 2)
        Me.訪問介護結核無.Name = "訪問介護結核無"
        Me.訪問介護結核無.Size = New System.Drawing.Size(35, 16)
        Me.訪問介護結核無.TabIndex = 0
        Me.訪問介護結核無.TabStop = True
        Me.訪問介護結核無.Tag = "2"
        Me.訪問介護結核無.Text = "無"
        Me.訪問介護結核無.UseVisualStyleBackColor = True
        '
        '訪問介護結核有
        '
        Me.訪問介護結核有.AutoSize = True
        Me.訪問介護結核有.Location = New System.Drawing.Point(13, 2)
        Me.訪問介護結核有.Name = "訪問介護結核有"
        Me.訪問介護結核有.Size = New System.Drawing.Size(35, 16)
        Me.訪問介護結核有.TabIndex = 0
        Me.訪問介護結核有.TabStop = True
        Me.訪問介護結核有.Tag = "1"
        Me.訪問介護結核有.Text = "有"
        Me.訪問介護結核有.UseVisualStyleBackColor = True
        '
        '訪問介護精神無
        '
        Me.訪問介護精神無.AutoSize = True
        Me.訪問介護精神無.Location = New System.Drawing.Point(64, 2)
        Me.訪問介護精神無.Name = "訪問介護精神無"
        Me.訪問介護精神無.Size = New System.Drawing.Size(35, 16)
        Me.訪問介護精神無.TabIndex = 0
        Me.訪問介護精神無.TabStop = True
        Me.訪問介護精神無.Tag = "2"
        Me.訪問介護精神無.Text = "無"
        Me.訪問介護精神無.UseVisualStyleBackColor = True
        '
        '訪問介護精神有
        '
        Me.訪問介護精神有.AutoSize = True
        Me.訪問介護精神有.Location = New System.Drawing.Point(13, 2)
        Me.訪問介護精神有.Name = "訪問介護精神有"
        Me.訪問介護精神有.Size = New System.Drawing.Size(35, 16)
        Me.訪問介護精神有.TabIndex = 0
        Me.訪問介護精神有.TabStop = True
        Me.訪問介護精神有.Tag = "1"
        Me.訪問介護精神有.Text = "有"
        Me.訪問介護精神有.UseVisualStyleBackColor = True
        '
        '訪問介護その他無
        '
        Me.訪問介護その他無.AutoSize = True
        Me.訪問介護その他無.Location = New System.Drawing.Point(64, 2)
        Me.訪問介護その他無.Name = "訪問介護その他無"
        Me.訪問介護その他無.Size = New System.Drawing.Size(35, 16)
        Me.訪問介護その他無.TabIndex = 0
        Me.訪問介護その他無.TabStop = True
        Me.訪問介護その他無.Tag = "2"
        Me.訪問介護その他無.Text = "無"
        Me.訪問介護その他無.UseVisualStyleBackColor = True
        '
        '訪問介護その他有
        '
        Me.訪問介護その他有.AutoSize = True
        Me.訪問介護その他有.Location = New System.Drawing.Point(13, 2)
        Me.訪問介護その他有.Name = "訪問介護その他有"
        Me.訪問介護その他有.Size = New System.Drawing.Size(35, 16)
        Me.訪問介護その他有.TabIndex = 0
        Me.訪問介護その他有.TabStop = True
        Me.訪問介護その他有.Tag = "1"
        Me.訪問介護その他有.Text = "有"
        Me.訪問介護その他有.UseVisualStyleBackColor = True
        '
        '訪問入浴介護介護保険無
        '
        Me.訪問入浴介護介護保険無.AutoSize = True
        Me.訪問入浴介護介護保険無.Location = New System.Drawing.Point(64, 2)
        Me.訪問入浴介護介護保険無.Name = "訪問入浴介護介護保険無"
        Me.訪問入浴介護介護保険無.Size = New System.Drawing.Size(35, 16)
        Me.訪問入浴介護介護保険無.TabIndex = 0
        Me.訪問入浴介護介護保険無.TabStop = True
        Me.訪問入浴介護介護保険無.Tag = "2"
        Me.訪問入浴介護介護保険無.Text = "無"
        Me.訪問入浴介護介護保険無.UseVisualStyleBackColor = True
        '
        '訪問入浴介護介護保険有
        '
        Me.訪問入浴介護介護保険有.AutoSize = True
        Me.訪問入浴介護介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.訪問入浴介護介護保険有.Name = "訪問入浴介護介護保険有"
        Me.訪問入浴介護介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.訪問入浴介護介護保険有.TabIndex = 0
        Me.訪問入浴介護介護保険有.TabStop = True
        Me.訪問入浴介護介護保険有.Tag = "1"
        Me.訪問入浴介護介護保険有.Text = "有"
        Me.訪問入浴介護介護保険有.UseVisualStyleBackColor = True
        '
        '訪問入浴介護結核無
        '
        Me.訪問入浴介護結核無.AutoSize = True
        Me.訪問入浴介護結核無.Location = New System.Drawing.Point(64, 2)
        Me.訪問入浴介護結核無.Name = "訪問入浴介護結核無"
        Me.訪問入浴介護結核無.Size = New System.Drawing.Size(35, 16)
        Me.訪問入浴介護結核無.TabIndex = 0
        Me.訪問入浴介護結核無.TabStop = True
        Me.訪問入浴介護結核無.Tag = "2"
        Me.訪問入浴介護結核無.Text = "無"
        Me.訪問入浴介護結核無.UseVisualStyleBackColor = True
        '
        '訪問入浴介護結核有
        '
        Me.訪問入浴介護結核有.AutoSize = True
        Me.訪問入浴介護結核有.Location = New System.Drawing.Point(13, 2)
        Me.訪問入浴介護結核有.Name = "訪問入浴介護結核有"
        Me.訪問入浴介護結核有.Size = New System.Drawing.Size(35, 16)
        Me.訪問入浴介護結核有.TabIndex = 0
        Me.訪問入浴介護結核有.TabStop = True
        Me.訪問入浴介護結核有.Tag = "1"
        Me.訪問入浴介護結核有.Text = "有"
        Me.訪問入浴介護結核有.UseVisualStyleBackColor = True
        '
        '訪問入浴介護その他無
        '
        Me.訪問入浴介護その他無.AutoSize = True
        Me.訪問入浴介護その他無.Location = New System.Drawing.Point(64, 2)
        Me.訪問入浴介護その他無.Name = "訪問入浴介護その他無"
        Me.訪問入浴介護その他無.Size = New System.Drawing.Size(35, 16)
        Me.訪問入浴介護その他無.TabIndex = 0
        Me.訪問入浴介護その他無.TabStop = True
        Me.訪問入浴介護その他無.Tag = "2"
        Me.訪問入浴介護その他無.Text = "無"
        Me.訪問入浴介護その他無.UseVisualStyleBackColor = True
        '
        '訪問入浴介護その他有
        '
        Me.訪問入浴介護その他有.AutoSize = True
        Me.訪問入浴介護その他有.Location = New System.Drawing.Point(13, 2)
        Me.訪問入浴介護その他有.Name = "訪問入浴介護その他有"
        Me.訪問入浴介護その他有.Size = New System.Drawing.Size(35, 16)
        Me.訪問入浴介護その他有.TabIndex = 0
        Me.訪問入浴介護その他有.TabStop = True
        Me.訪問入浴介護その他有.Tag = "1"
        Me.訪問入浴介護その他有.Text = "有"
        Me.訪問入浴介護その他有.UseVisualStyleBackColor = True
        '
        '福祉用具貸与その他無
        '
        Me.福祉用具貸与その他無.AutoSize = True
        Me.福祉用具貸与その他無.Location = New System.Drawing.Point(64, 2)
        Me.福祉用具貸与その他無.Name = "福祉用具貸与その他無"
        Me.福祉用具貸与その他無.Size = New System.Drawing.Size(35, 16)
        Me.福祉用具貸与その他無.TabIndex = 0
        Me.福祉用具貸与その他無.TabStop = True
        Me.福祉用具貸与その他無.Tag = "2"
        Me.福祉用具貸与その他無.Text = "無"
        Me.福祉用具貸与その他無.UseVisualStyleBackColor = True
        '
        '福祉用具貸与その他有
        '
        Me.福祉用具貸与その他有.AutoSize = True
        Me.福祉用具貸与その他有.Location = New System.Drawing.Point(13, 2)
        Me.福祉用具貸与その他有.Name = "福祉用具貸与その他有"
        Me.福祉用具貸与その他有.Size = New System.Drawing.Size(35, 16)
        Me.福祉用具貸与その他有.TabIndex = 0
        Me.福祉用具貸与その他有.TabStop = True
        Me.福祉用具貸与その他有.Tag = "1"
        Me.福祉用具貸与その他有.Text = "有"
        Me.福祉用具貸与その他有.UseVisualStyleBackColor = True
        '
        '訪問看護介護保険有
        '
        Me.訪問看護介護保険有.AutoSize = True
        Me.訪問看護介護保険有.Location = New System.Drawing.Point(13, 2)
        Me.訪問看護介護保険有.Name = "訪問看護介護保険有"
        Me.訪問看護介護保険有.Size = New System.Drawing.Size(35, 16)
        Me.訪問看護介護保険有.TabIndex = 0
        Me.訪問看護介護保険有.TabStop = True
        Me.訪問看護介護保険有.Tag = "1"
        Me.訪問看護介護保険有.Text = "有"
        Me.訪問看護介護保険有.UseVisualStyleBackColor = True
        '
        '訪問看護結核無
        '
        Me.訪問看護結核無.AutoSize = True
        Me.訪問看護結核無.Location = New System.Drawing.Point(64, 2)
        Me.訪問看護結核無.Name = "訪問看護結核無"
        Me.訪問看護結核無.Size = New System.Drawing.Size(35, 16)
        Me.訪問看護結核無.TabIndex = 0
        Me.訪問看護結核無.TabStop = True
        Me.訪問看護結核無.Tag = "2"
        Me.訪問看護結核無.Text = "無"
        Me.訪問看護結核無.UseVisualStyleBackColor = True
        '
        '訪問看護結核有
        '
        Me.訪問看護結核有.AutoSize = True
        Me.訪問看護結核有.Location = New System.Drawing.Point(13, 2)
        Me.訪問看護結核有.Name = "訪問看護結核有"
        Me.訪問看護結核有.Size = New System.Drawing.Size(35, 16)
        Me.訪問看護結核有.TabIndex = 0
        Me.訪問看護結核有.TabStop = True
        Me.訪問看護結核有.Tag = "1"
        Me.訪問看護結核有.Text = "有"
        Me.訪問看護結核有.UseVisualStyleBackColor = True
        '
        '訪問看護その他無
        '
        Me.訪問看護その他無.AutoSize = True
        Me.訪問看護その他無.Location = New System.Drawing.Point(64, 2)
        Me.訪問看護その他無.Name = "訪問看護その他無"
        Me.訪問看護その他無.Size = New System.Drawing.Size(35, 16)
        Me.訪問看護その他無.TabIndex = 0
        Me.訪問看護その他無.TabStop = True
        Me.訪問看護その他無.Tag = "2"
        Me.訪問看護その他無.Text = "無"
        Me.訪問看護その他無.UseVisualStyleBackColor = True
        '
        '訪問看護その他有
        '
        Me.訪問看護その他有.AutoSize = True
        Me.訪問看護その他有.Location = New System.Drawing.Point(13, 2)
        Me.訪問看護その他有.Name = "訪問看護その他有"
        Me.訪問看護その他有.Size = New System.Drawing.Size(35, 16)
        Me.訪問看護その他有.TabIndex = 0
        Me.訪問看護その他有.TabStop = True
        Me.訪問看護その他有.Tag = "1"
        Me.訪問看護その他有.Text = "有"
        Me.訪問看護その他有.UseVisualStyleBackColor = True
        '
        '訪問リハ結核無
        '
        Me.訪問リハ結核無.AutoSize = True
        Me.訪問リハ結核無.Location = New System.Drawing.Point(64, 2)
        Me.訪問リハ結核無.Name = "訪問リハ結核無"
        Me.訪問リハ結核無.Size = New System.Drawing.Size(35, 16)
        Me.訪問リハ結核無.TabIndex = 0
        Me.訪問リハ結核無.TabStop = True
        Me.訪問リハ結核無.Tag = "2"
        Me.訪問リハ結核無.Text = "無"
        Me.訪問リハ結核無.UseVisualStyleBackColor = True
        '
        '訪問リハ結核有
        '
        Me.訪問リハ結核有.AutoSize = True
        Me.訪問リハ結核有.Location = New System.Drawing.Point(13, 2)
        Me.訪問リハ結核有.Name = "訪問リハ結核有"
        Me.訪問リハ結核有.Size = New System.Drawing.Size(35, 16)
        Me.訪問リハ結核有.TabIndex = 0
        Me.訪問リハ結核有.TabStop = True
        Me.訪問リハ結核有.Tag = "1"
        Me.訪問リハ結核有.Text = "有"
        Me.訪問リハ結核有.UseVisualStyleBackColor = True
        '
        '訪問リハその他無
        '
        Me.訪問リハその他無.AutoSize = True
        Me.訪問リハその他無.Location = New System.Drawing.Point(64, 2)
        Me.訪問リハその他無.Name = "訪問リハその他無"
        Me.訪問リハその他無.Size = New System.Drawing.Size(35, 16)
        Me.訪問リハその他無.TabIndex = 0
        Me.訪問リハその他無.TabStop = True
        Me.訪問リハその他無.Tag = "2"
        Me.訪問リハその他無.Text = "無"
        Me.訪問リハその他無.UseVisualStyleBackColor = True
        '
        '訪問リハその他有
        '
        Me.訪問リハその他有.AutoSize = True
        Me.訪問リハその他有.Location = New System.Drawing.Point(13, 2)
        Me.訪問リハその他有.Name = "訪問リハその他有"
        Me.訪問リハその他有.Size = New System.Drawing.Size(35, 16)
        Me.訪問リハその他有.TabIndex = 0
        Me.訪問リハその他有.TabStop = True
        Me.訪問リハその他有.Tag = "1"
        Me.訪問リハその他有.Text = "有"
        Me.訪問リハその他有.UseVisualStyleBackColor = True
        '
        '通所介護その他無
        '
        Me.通所介護その他無.AutoSize = True
        Me.通所介護その他無.Location = New System.Drawing.Point(64, 2)
        Me.通所介護その他無.Name = "通所介護その他無"
        Me.通所介護その他無.Size = New System.Drawing.Size(35, 16)
        Me.通所介護その他無.TabIndex = 0
        Me.通所介護その他無.TabStop = True
        Me.通所介護その他無.Tag = "2"
        Me.通所介護その他無.Text = "無"
        Me.通所介護その他無.UseVisualStyleBackColor = True
        '
        '通所介護その他有
        '
        Me.通所介護その他有.AutoSize = True
        Me.通所介護その他有.Location = New System.Drawing.Point(13, 2)
        Me.通所介護その他有.Name = "通所介護その他有"
        Me.通所介護その他有.Size = New System.Drawing.Size(35, 16)
        Me.通所介護その他有.TabIndex = 0
        Me.通所介護その他有.TabStop = True
        Me.通所介護その他有.Tag = "1"
        Me.通所介護その他有.Text = "有"
        Me.通所介護その他有.UseVisualStyleBackColor = True
        '
        '通所リハ結核無
        '
        Me.通所リハ結核無.AutoSize = True
        Me.通所リハ結核無.Location = New System.Drawing.Point(64, 2)
        Me.通所リハ結核無.Name = "通所リハ結核無"
        Me.通所リハ結核無.Size = New System.Drawing.Size(35, 16)
        Me.通所リハ結核無.TabIndex = 0
        Me.通所リハ結核無.TabStop = True
        Me.通所リハ結核無.Tag = "2"
        Me.通所リハ結核無.Text = "無"
        Me.通所リハ結核無.UseVisualStyleBackColor = True
        '
        '通所リハ結核有
        '
        Me.通所リハ結核有.AutoSize = True
        Me.通所リハ結核有.Location = New System.Drawing.Point(13, 2)
        Me.通所リハ結核有.Name = "通所リハ結核有"
        Me.通所リハ結核有.Size = New System.Drawing.Size(35, 16)
        Me.通所リハ結核有.TabIndex = 0
        Me.通所リハ結核有.TabStop = True
        Me.通所リハ結核有.Tag = "1"
        Me.通所リハ結核有.Text = "有"
        Me.通所リハ結核有.UseVisualStyleBackColor = True
        '
        '通所リハその他無
        '
        Me.通所リハその他無.AutoSize = True
        Me.通所リハその他無.Location = New System.Drawing.Point(64, 2)
        Me.通所リハその他無.Name = "通所リハその他無"
        Me.通所リハその他無.Size = New System.Drawing.Size(35, 16)
        Me.通所リハその他無.TabIndex = 0
        Me.通所リハその他無.TabStop = True
        Me.通所リハその他無.Tag = "2"
        Me.通所リハその他無.Text = "無"
        Me.通所リハその他無.UseVisualStyleBackColor = True
        '
        '通所リハその他有
        '
        Me.通所リハその他有.AutoSize = True
        Me.通所リハその他有.Location = New System.Drawing.Point(13, 2)
        Me.通所リハその他有.Name = "通所リハその他有"
        Me.通所リハその他有.Size = New System.Drawing.Size(35, 16)
        Me.通所リハその他有.TabIndex = 0
        Me.通所リハその他有.TabStop = True
        Me.通所リハその他有.Tag = "1"
        Me.通所リハその他有.Text = "有"
        Me.通所リハその他有.UseVisualStyleBackColor = True
        '
        '居宅療養管理指導結核無
        '
        Me.居宅療養管理指導結核無.AutoSize = True
        Me.居宅療養管理指導結核無.Location = New System.Drawing.Point(64, 2)
        Me.居宅療養管理指導結核無.Name = "居宅療養管理指導結核無"
        Me.居宅療養管理指導結核無.Size = New System.Drawing.Size(35, 16)
        Me.居宅療養管理指導結核無.TabIndex = 0
        Me.居宅療養管理指導結核無.TabStop = True
        Me.居宅療養管理指導結核無.Tag = "2"
        Me.居宅療養管理指導結核無.Text = "無"
        Me.居宅療養管理指導結核無.UseVisualStyleBackColor = True
        '
        '居宅療養管理指導結核有
        '
        Me.居宅療養管理指導結核有.AutoSize = True
        Me.居宅療養管理指導結核有.Location = New System.Drawing.Point(13, 2)
        Me.居宅療養管理指導結核有.Name = "居宅療養管理指導結核有"
        Me.居宅療養管理指導結核有.Size = New System.Drawing.Size(35, 16)
        Me.居宅療養管理指導結核有.TabIndex = 0
        Me.居宅療養管理指導結核有.TabStop = True
        Me.居宅療養管理指導結核有.Tag = "1"
        Me.居宅療養管理指導結核有.Text = "有"
        Me.居宅療養管理指導結核有.UseVisualStyleBackColor = True
        '
        '短期入所生活介護その他無
        '
        Me.短期入所生活介護その他無.AutoSize = True
        Me.短期入所生活介護その他無.Location = New System.Drawing.Point(64, 2)
        Me.短期入所生活介護その他無.Name = "短期入所生活介護その他無"
        Me.短期入所生活介護その他無.Size = New System.Drawing.Size(35, 16)
        Me.短期入所生活介護その他無.TabIndex = 0
        Me.短期入所生活介護その他無.TabStop = True
        Me.短期入所生活介護その他無.Tag = "2"
        Me.短期入所生活介護その他無.Text = "無"
        Me.短期入所生活介護その他無.UseVisualStyleBackColor = True
        '
        '短期入所生活介護その他有
        '
        Me.短期入所生活介護その他有.AutoSize = True
        Me.短期入所生活介護その他有.Location = New System.Drawing.Point(13, 2)
        Me.短期入所生活介護その他有.Name = "短期入所生活介護その他有"
        Me.短期入所生活介護その他有.Size = New System.Drawing.Size(35, 16)
        Me.短期入所生活介護その他有.TabIndex = 0
        Me.短期入所生活介護その他有.TabStop = True
        Me.短期入所生活介護その他有.Tag = "1"
        Me.短期入所生活介護その他有.Text = "有"
        Me.短期入所生活介護その他有.UseVisualStyleBackColor = True
        '
        '短期入所療養介護結核無
        '
        Me.短期入所療養介護結核無.AutoSize = True
        Me.短期入所療養介護結核無.Location = New System.Drawing.Point(64, 2)
        Me.短期入所療養介護結核無.Name = "短期入所療養介護結核無"
        Me.短期入所療養介護結核無.Size = New System.Drawing.Size(35, 16)
        Me.短期入所療養介護結核無.TabIndex = 0
        Me.短期入所療養介護結核無.TabStop = True
        Me.短期入所療養介護結核無.Tag = "2"
        Me.短期入所療養介護結核無.Text = "無"
        Me.短期入所療養介護結核無.UseVisualStyleBackColor = True
        '
        '短期入所療養介護結核有
        '
        Me.短期入所療養介護結核有.AutoSize = True
        Me.短期入所療養介護結核有.Location = New System.Drawing.Point(13, 2)
        Me.短期入所療養介護結核有.Name = "短期入所療養介護結核有"
        Me.短期入所療養介護結核有.Size = New System.Drawing.Size(35, 16)
        Me.短期入所療養介護結核有.TabIndex = 0
        Me.短期入所療養介護結核有.TabStop = True
        Me.短期入所療養介護結核有.Tag = "1"
        Me.短期入所療養介護結核有.Text = "有"
        Me.短期入所療養介護結核有.UseVisualStyleBackColor = True
        '
        '短期入所療養介護精神無
        '
        Me.短期入所療養介護精神無.AutoSize = True
        Me.短期入所療養介護精神無.Location = New System.Drawing.Point(64, 2)
        Me.短期入所療養介護精神無.Name = "短期入所療養介護精神無"
        Me.短期入所療養介護精神無.Size = New System.Drawing.Size(35, 16)
        Me.短期入所療養介護精神無.TabIndex = 0
        Me.短期入所療養介護精神無.TabStop = True
        Me.短期入所療養介護精神無.Tag = "2"
        Me.短期入所療養介護精神無.Text = "無"
        Me.短期入所療養介護精神無.UseVisualStyleBackColor = True
        '
        '短期入所療養介護精神有
        '
        Me.短期入所療養介護精神有.AutoSize = True
        Me.短期入所療養介護精神有.Location = New System.Drawing.Point(13, 2)
        Me.短期入所療養介護精神有.Name = "短期入所療養介護精神有"
        Me.短期入所療養介護精神有.Size = New System.Drawing.Size(35, 16)
        Me.短期入所療養介護精神有.TabIndex = 0
        Me.短期入所療養介護精神有.TabStop = True
        Me.短期入所療養介護精神有.Tag = "1"
        Me.短期入所療養介護精神有.Text = "有"
        Me.短期入所療養介護精神有.UseVisualStyleBackColor = True
        '
        '短期入所療養介護その他無
        '
        Me.短期入所療養介護その他無.AutoSize = True
        Me.短期入所療養介護その他無.Location = New System.Drawing.Point(64, 2)
        Me.短期入所療養介護その他無.Name = "短期入所療養介護その他無"
        Me.短期入所療養介護その他無.Size = New System.Drawing.Size(35, 16)
        Me.短期入所療養介護その他無.TabIndex = 0
        Me.短期入所療養介護その他無.TabStop = True
        Me.短期入所療養介護その他無.Tag = "2"
        Me.短期入所療養介護その他無.Text = "無"
        Me.短期入所療養介護その他無.UseVisualStyleBackColor = True
        '
        '短期入所療養介護その他有
        '
        Me.短期入所療養介護その他有.AutoSize = True
        Me.短期入所療養介護その他有.Location = New System.Drawing.Point(13, 2)
        Me.短期入所療養介護その他有.Name = "短期入所療養介護その他有"
        Me.短期入所療養介護その他有.Size = New System.Drawing.Size(35, 16)
        Me.短期入所療養介護その他有.TabIndex = 0
        Me.短期入所療養介護その他有.TabStop = True
        Me.短期入所療養介護その他有.Tag = "1"
        Me.短期入所療養介護その他有.Text = "有"
        Me.短期入所療養介護その他有.UseVisualStyleBackColor = True
        '
        '介護老人福祉施設結核無
        '
        Me.介護老人福祉施設結核無.AutoSize = True
        Me.介護老人福祉施設結核無.Location = New System.Drawing.Point(64, 2)
        Me.介護老人福祉施設結核無.Name = "介護老人福祉施設結核無"
        Me.介護老人福祉施設結核無.Size = New System.Drawing.Size(35, 16)
        Me.介護老人福祉施設結核無.TabIndex = 0
        Me.介護老人福祉施設結核無.TabStop = True
        Me.介護老人福祉施設結核無.Tag = "2"
        Me.介護老人福祉施設結核無.Text = "無"
        Me.介護老人福祉施設結核無.UseVisualStyleBackColor = True
        '
        '介護老人福祉施設結核有
        '
        Me.介護老人福祉施設結核有.AutoSize = True
        Me.介護老人福祉施設結核有.Location = New System.Drawing.Point(13, 2)
        Me.介護老人福祉施設結核有.Name = "介護老人福祉施設結核有"
        Me.介護老人福祉施設結核有.Size = New System.Drawing.Size(35, 16)
        Me.介護老人福祉施設結核有.TabIndex = 0
        Me.介護老人福祉施設結核有.TabStop = True
        Me.介護老人福祉施設結核有.Tag = "1"
        Me.介護老人福祉施設結核有.Text = "有"
        Me.介護老人福祉施設結核有.UseVisualStyleBackColor = True
        '
        '介護老人福祉施設精神有
        '
        Me.介護老人福祉施設精神有.AutoSize = True
        Me.介護老人福祉施設精神有.Location = New System.Drawing.Point(13, 2)
        Me.介護老人福祉施設精神有.Name = "介護老人福祉施設精神有"
        Me.介護老人福祉施設精神有.Size = New System.Drawing.Size(35, 16)
        Me.介護老人福祉施設精神有.TabIndex = 0
        Me.介護老人福祉施設精神有.TabStop = True
        Me.介護老人福祉施設精神有.Tag = "1"
        Me.介護老人福祉施設精神有.Text = "有"
        Me.介護老人福祉施設精神有.UseVisualStyleBackColor = True
        '
        '介護老人福祉施設その他無
        '
        Me.介護老人福祉施設その他無.AutoSize = True
        Me.介護老人福祉施設その他無.Location = New System.Drawing.Point(64, 2)
        Me.介護老人福祉施設その他無.Name = "介護老人福祉施設その他無"
        Me.介護老人福祉施設その他無.Size = New System.Drawing.Size(35, 16)
        Me.介護老人福祉施設その他無.TabIndex = 0
        Me.介護老人福祉施設その他無.TabStop = True
        Me.介護老人福祉施設その他無.Tag = "2"
        Me.介護老人福祉施設その他無.Text = "無"
        Me.介護老人福祉施設その他無.UseVisualStyleBackColor = True
        '
        '介護老人福祉施設その他有
        '
        Me.介護老人福祉施設その他有.AutoSize = True
        Me.介護老人福祉施設その他有.Location = New System.Drawing.Point(13, 2)
        Me.介護老人福祉施設その他有.Name = "介護老人福祉施設その他有"
        Me.介護老人福祉施設その他有.Size = New System.Drawing.Size(35, 16)
        Me.介護老人福祉施設その他有.TabIndex = 0
        Me.介護老人福祉施設その他有.TabStop = True
        Me.介護老人福祉施設その他有.Tag = "1"
        Me.介護老人福祉施設その他有.Text = "有"
        Me.介護老人福祉施設その他有.UseVisualStyleBackColor = True
        '
        '介護老人保険施設精神無
        '
        Me.介護老人保険施設精神無.AutoSize = True
        Me.介護老人保険施設精神無.Location = New System.Drawing.Point(64, 2)
        Me.介護老人保険施設精神無.Name = "介護老人保険施設精神無"
        Me.介護老人保険施設精神無.Size = New System.Drawing.Size(35, 16)
        Me.介護老人保険施設精神無.TabIndex = 0
        Me.介護老人保険施設精神無.TabStop = True
        Me.介護老人保険施設精神無.Tag = "2"
        Me.介護老人保険施設精神無.Text = "無"
        Me.介護老人保険施設精神無.UseVisualStyleBackColor = True
        '
        '介護老人保険施設精神有
        '
        Me.介護老人保険施設精神有.AutoSize = True
        Me.介護老人保険施設精神有.Location = New System.Drawing.Point(13, 2)
        Me.介護老人保険施設精神有.Name = "介護老人保険施設精神有"
        Me.介護老人保険施設精神有.Size = New System.Drawing.Size(35, 16)
        Me.介護老人保険施設精神有.TabIndex = 0
        Me.介護老人保険施設精神有.TabStop = True
        Me.介護老人保険施設精神有.Tag = "1"
        Me.介護老人保険施設精神有.Text = "有"
        Me.介護老人保険施設精神有.UseVisualStyleBackColor = True
        '
        '介護療養型医療施設結核無
        '
        Me.介護療養型医療施設結核無.AutoSize = True
        Me.介護療養型医療施設結核無.Location = New System.Drawing.Point(64, 2)
        Me.介護療養型医療施設結核無.Name = "介護療養型医療施設結核無"
        Me.介護療養型医療施設結核無.Size = New System.Drawing.Size(35, 16)
        Me.介護療養型医療施設結核無.TabIndex = 0
        Me.介護療養型医療施設結核無.TabStop = True
        Me.介護療養型医療施設結核無.Tag = "2"
        Me.介護療養型医療施設結核無.Text = "無"
        Me.介護療養型医療施設結核無.UseVisualStyleBackColor = True
        '
        '介護療養型医療施設結核有
        '
        Me.介護療養型医療施設結核有.AutoSize = True
        Me.介護療養型医療施設結核有.Location = New System.Drawing.Point(13, 2)
        Me.介護療養型医療施設結核有.Name = "介護療養型医療施設結核有"
        Me.介護療養型医療施設結核有.Size = New System.Drawing.Size(35, 16)
        Me.介護療養型医療施設結核有.TabIndex = 0
        Me.介護療養型医療施設結核有.TabStop = True
        Me.介護療養型医療施設結核有.Tag = "1"
        Me.介護療養型医療施設結核有.Text = "有"
        Me.介護療養型医療施設結核有.UseVisualStyleBackColor = True
        '
        '居宅介護支援結核無
        '
        Me.居宅介護支援結核無.AutoSize = True
        Me.居宅介護支援結核無.Location = New System.Drawing.Point(64, 2)
        Me.居宅介護支援結核無.Name = "居宅介護支援結核無"
        Me.居宅介護支援結核無.Size = New System.Drawing.Size(35, 16)
        Me.居宅介護支援結核無.TabIndex = 0
        Me.居宅介護支援結核無.TabStop = True
        Me.居宅介護支援結核無.Tag = "2"
        Me.居宅介護支援結核無.Text = "無"
        Me.居宅介護支援結核無.UseVisualStyleBackColor = True
        '
        '居宅介護支援結核有
        '
        Me.居宅介護支援結核有.AutoSize = True
        Me.居宅介護支援結核有.Location = New System.Drawing.Point(13, 2)
        Me.居宅介護支援結核有.Name = "居宅介護支援結核有"
        Me.居宅介護支援結核有.Size = New System.Drawing.Size(35, 16)
        Me.居宅介護支援結核有.TabIndex = 0
        Me.居宅介護支援結核有.TabStop = True
        Me.居宅介護支援結核有.Tag = "1"
        Me.居宅介護支援結核有.Text = "有"
        Me.居宅介護支援結核有.UseVisualStyleBackColor = True
        '
        '居宅介護支援その他無
        '
        Me.居宅介護支援その他無.AutoSize = True
        Me.居宅介護支援その他無.Location = New System.Drawing.Point(64, 2)
        Me.居宅介護支援その他無.Name = "居宅介護支援その他無"
        Me.居宅介護支援その他無.Size = New System.Drawing.Size(35, 16)
        Me.居宅介護支援その他無.TabIndex = 0
        Me.居宅介護支援その他無.TabStop = True
        Me.居宅介護支援その他無.Tag = "2"
        Me.居宅介護支援その他無.Text = "無"
        Me.居宅介護支援その他無.UseVisualStyleBackColor = True
        '
        '居宅介護支援その他有
        '
        Me.居宅介護支援その他有.AutoSize = True
        Me.居宅介護支援その他有.Location = New System.Drawing.Point(13, 2)
        Me.居宅介護支援その他有.Name = "居宅介護支援その他有"
        Me.居宅介護支援その他有.Size = New System.Drawing.Size(35, 16)
        Me.居宅介護支援その他有.TabIndex = 0
        Me.居宅介護支援その他有.TabStop = True
        Me.居宅介護支援その他有.Tag = "1"
        Me.居宅介護支援その他有.Text = "有"
        Me.居宅介護支援その他有.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3})
        Me.ShapeContainer1.Size = New System.Drawing.Size(941, 607)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 20
        Me.LineShape3.X2 = 920
        Me.LineShape3.Y1 = 190
        Me.LineShape3.Y2 = 190
        '
        '公費給付BindingSource
        '
        Me.公費給付BindingSource.DataMember = "公費給付"
        Me.公費給付BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '公費給付TableAdapter
        '
        Me.公費給付TableAdapter.ClearBeforeFill = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        '
        '有効期間1
        '
        Me.有効期間1.Location = New System.Drawing.Point(553, 25)
        Me.有効期間1.Name = "有効期間1"
        Me.有効期間1.Size = New System.Drawing.Size(69, 13)
        Me.有効期間1.TabIndex = 4
        Me.有効期間1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '生活保護法介護券
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 776)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.整理番号)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.実施年月)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.公費給付率)
        Me.Controls.Add(Me.btn戻る)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MaximizeBox = False
        Me.Name = "生活保護法介護券"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "生活保護法介護券"
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.公費給付BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btn戻る As System.Windows.Forms.Button
    Friend WithEvents chk併用 As System.Windows.Forms.CheckBox
    Friend WithEvents chk単独 As System.Windows.Forms.CheckBox
    Friend WithEvents txt公費負担者番号 As System.Windows.Forms.TextBox
    Friend WithEvents 介護療養型医療施設結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 介護療養型医療施設結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 介護給付費請求業務_H27FYTrialDataSet As VALLATO.介護給付費請求業務_H27FYTrialDataSet
    Friend WithEvents 介護老人保険施設精神有 As System.Windows.Forms.RadioButton
    Friend WithEvents 介護老人保険施設精神無 As System.Windows.Forms.RadioButton
    Friend WithEvents 介護老人福祉施設その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 介護老人福祉施設その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 介護老人福祉施設精神有 As System.Windows.Forms.RadioButton
    Friend WithEvents 介護老人福祉施設結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 介護老人福祉施設結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents 公費給付BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 公費給付TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.公費給付TableAdapter
    Friend WithEvents 公費給付率 As System.Windows.Forms.TextBox
    Friend WithEvents 受給者番号 As System.Windows.Forms.TextBox
    Friend WithEvents 実施年月 As System.Windows.Forms.TextBox
    Friend WithEvents 居宅介護支援その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 居宅介護支援その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 居宅介護支援結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 居宅介護支援結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 居宅療養管理指導結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 居宅療養管理指導結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 整理番号 As System.Windows.Forms.TextBox
    Friend WithEvents 有効期間1 As System.Windows.Forms.TextBox
    Friend WithEvents 有効期間2 As System.Windows.Forms.TextBox
    Friend WithEvents 短期入所生活介護その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 短期入所生活介護その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 短期入所療養介護その他 As System.Windows.Forms.Panel
    Friend WithEvents 短期入所療養介護その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 短期入所療養介護その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 短期入所療養介護精神有 As System.Windows.Forms.RadioButton
    Friend WithEvents 短期入所療養介護精神無 As System.Windows.Forms.RadioButton
    Friend WithEvents 短期入所療養介護結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 短期入所療養介護結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 福祉用具貸与その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 福祉用具貸与その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 福祉用具貸与介護保険有 As System.Windows.Forms.RadioButton
    Friend WithEvents 福祉用具貸与介護保険無 As System.Windows.Forms.RadioButton
    Friend WithEvents 福祉用具貸与本人負担額 As System.Windows.Forms.TextBox
    Friend WithEvents 被保険者番号 As System.Windows.Forms.TextBox
    Friend WithEvents 訪問リハその他 As System.Windows.Forms.Panel
    Friend WithEvents 訪問リハその他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問リハその他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問リハ本人負担額 As System.Windows.Forms.TextBox
    Friend WithEvents 訪問リハ結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問リハ結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問介護その他 As System.Windows.Forms.Panel
    Friend WithEvents 訪問介護その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問介護その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問介護介護保険有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問介護介護保険無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問介護本人負担額 As System.Windows.Forms.TextBox
    Friend WithEvents 訪問介護精神有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問介護精神無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問介護結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問介護結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問入浴介護その他 As System.Windows.Forms.Panel
    Friend WithEvents 訪問入浴介護その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問入浴介護その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問入浴介護介護保険有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問入浴介護介護保険無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問入浴介護本人負担額 As System.Windows.Forms.TextBox
    Friend WithEvents 訪問入浴介護結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問入浴介護結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問看護その他 As System.Windows.Forms.Panel
    Friend WithEvents 訪問看護その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問看護その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問看護介護保険有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問看護本人負担額 As System.Windows.Forms.TextBox
    Friend WithEvents 訪問看護結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 訪問看護結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 通所リハその他 As System.Windows.Forms.Panel
    Friend WithEvents 通所リハその他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 通所リハその他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 通所リハ結核有 As System.Windows.Forms.RadioButton
    Friend WithEvents 通所リハ結核無 As System.Windows.Forms.RadioButton
    Friend WithEvents 通所介護その他有 As System.Windows.Forms.RadioButton
    Friend WithEvents 通所介護その他無 As System.Windows.Forms.RadioButton
    Friend WithEvents 通所介護本人負担額 As System.Windows.Forms.TextBox
End Class
