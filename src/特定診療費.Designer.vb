Partial Public Class 特定診療費
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Five treatment lines (識別番号, 内容, 単位数, 回数, insured and public units, 摘要) with their totals, and
    ''' below them the 特定診療費 code list with its navigator, the count and the 入力 button.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.整理番号 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt傷病名 = New System.Windows.Forms.TextBox()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.識別番号1 = New System.Windows.Forms.TextBox()
        Me.識別番号2 = New System.Windows.Forms.TextBox()
        Me.識別番号3 = New System.Windows.Forms.TextBox()
        Me.識別番号4 = New System.Windows.Forms.TextBox()
        Me.識別番号5 = New System.Windows.Forms.TextBox()
        Me.内容1 = New System.Windows.Forms.TextBox()
        Me.内容2 = New System.Windows.Forms.TextBox()
        Me.内容3 = New System.Windows.Forms.TextBox()
        Me.内容4 = New System.Windows.Forms.TextBox()
        Me.内容5 = New System.Windows.Forms.TextBox()
        Me.単位数1 = New System.Windows.Forms.TextBox()
        Me.単位数2 = New System.Windows.Forms.TextBox()
        Me.単位数3 = New System.Windows.Forms.TextBox()
        Me.単位数4 = New System.Windows.Forms.TextBox()
        Me.単位数5 = New System.Windows.Forms.TextBox()
        Me.回数1 = New System.Windows.Forms.TextBox()
        Me.回数2 = New System.Windows.Forms.TextBox()
        Me.回数3 = New System.Windows.Forms.TextBox()
        Me.回数4 = New System.Windows.Forms.TextBox()
        Me.回数5 = New System.Windows.Forms.TextBox()
        Me.保険分単位数1 = New System.Windows.Forms.TextBox()
        Me.保険分単位数2 = New System.Windows.Forms.TextBox()
        Me.保険分単位数3 = New System.Windows.Forms.TextBox()
        Me.保険分単位数4 = New System.Windows.Forms.TextBox()
        Me.保険分単位数5 = New System.Windows.Forms.TextBox()
        Me.公費回数1 = New System.Windows.Forms.TextBox()
        Me.公費回数2 = New System.Windows.Forms.TextBox()
        Me.公費回数3 = New System.Windows.Forms.TextBox()
        Me.公費回数4 = New System.Windows.Forms.TextBox()
        Me.公費回数5 = New System.Windows.Forms.TextBox()
        Me.公費分単位数1 = New System.Windows.Forms.TextBox()
        Me.公費分単位数2 = New System.Windows.Forms.TextBox()
        Me.公費分単位数3 = New System.Windows.Forms.TextBox()
        Me.公費分単位数4 = New System.Windows.Forms.TextBox()
        Me.公費分単位数5 = New System.Windows.Forms.TextBox()
        Me.摘要1 = New System.Windows.Forms.TextBox()
        Me.摘要2 = New System.Windows.Forms.TextBox()
        Me.摘要3 = New System.Windows.Forms.TextBox()
        Me.摘要4 = New System.Windows.Forms.TextBox()
        Me.摘要5 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.保険分単位数合計 = New System.Windows.Forms.TextBox()
        Me.公費分単位数合計 = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape10 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape11 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape12 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape13 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape14 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape15 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape16 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape17 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.特定診療費BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.特定診療費BindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.特定診療費DataGridView = New System.Windows.Forms.DataGridView()
        Me.識別番号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.特定診療費の内容DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.単位数DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.算定単位DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btn入力 = New System.Windows.Forms.Button()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmdヘルプ = New System.Windows.Forms.Button()
        Me.cmd戻る = New System.Windows.Forms.Button()
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.特定診療費BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第五BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.様式第十BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護記録マスタBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.特定診療費TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.特定診療費TableAdapter()
        Me.様式第五TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第五TableAdapter()
        Me.様式第十TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第十TableAdapter()
        Me.介護記録マスタTableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護記録マスタTableAdapter()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel238.SuspendLayout()
        CType(Me.特定診療費BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.特定診療費BindingNavigator.SuspendLayout()
        CType(Me.特定診療費DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.特定診療費BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第五BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.様式第十BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護記録マスタBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "特定診療費"
        Me.Label1.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "整理番号"
        '
        '整理番号
        '
        Me.整理番号.Location = New System.Drawing.Point(80, 17)
        Me.整理番号.Name = "整理番号"
        Me.整理番号.Size = New System.Drawing.Size(60, 19)
        Me.整理番号.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "傷病名"
        '
        'txt傷病名
        '
        Me.txt傷病名.Location = New System.Drawing.Point(80, 72)
        Me.txt傷病名.Name = "txt傷病名"
        Me.txt傷病名.Size = New System.Drawing.Size(400, 19)
        Me.txt傷病名.TabIndex = 5
        '
        'Panel239
        '
        Me.Panel239.BackColor = System.Drawing.Color.Black
        Me.Panel239.Location = New System.Drawing.Point(20, 96)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(960, 2)
        Me.Panel239.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.識別番号1)
        Me.Panel1.Controls.Add(Me.内容1)
        Me.Panel1.Controls.Add(Me.単位数1)
        Me.Panel1.Controls.Add(Me.回数1)
        Me.Panel1.Controls.Add(Me.保険分単位数1)
        Me.Panel1.Controls.Add(Me.公費回数1)
        Me.Panel1.Controls.Add(Me.公費分単位数1)
        Me.Panel1.Controls.Add(Me.摘要1)
        Me.Panel1.Controls.Add(Me.識別番号2)
        Me.Panel1.Controls.Add(Me.内容2)
        Me.Panel1.Controls.Add(Me.単位数2)
        Me.Panel1.Controls.Add(Me.回数2)
        Me.Panel1.Controls.Add(Me.保険分単位数2)
        Me.Panel1.Controls.Add(Me.公費回数2)
        Me.Panel1.Controls.Add(Me.公費分単位数2)
        Me.Panel1.Controls.Add(Me.摘要2)
        Me.Panel1.Controls.Add(Me.識別番号3)
        Me.Panel1.Controls.Add(Me.内容3)
        Me.Panel1.Controls.Add(Me.単位数3)
        Me.Panel1.Controls.Add(Me.回数3)
        Me.Panel1.Controls.Add(Me.保険分単位数3)
        Me.Panel1.Controls.Add(Me.公費回数3)
        Me.Panel1.Controls.Add(Me.公費分単位数3)
        Me.Panel1.Controls.Add(Me.摘要3)
        Me.Panel1.Controls.Add(Me.識別番号4)
        Me.Panel1.Controls.Add(Me.内容4)
        Me.Panel1.Controls.Add(Me.単位数4)
        Me.Panel1.Controls.Add(Me.回数4)
        Me.Panel1.Controls.Add(Me.保険分単位数4)
        Me.Panel1.Controls.Add(Me.公費回数4)
        Me.Panel1.Controls.Add(Me.公費分単位数4)
        Me.Panel1.Controls.Add(Me.摘要4)
        Me.Panel1.Controls.Add(Me.識別番号5)
        Me.Panel1.Controls.Add(Me.内容5)
        Me.Panel1.Controls.Add(Me.単位数5)
        Me.Panel1.Controls.Add(Me.回数5)
        Me.Panel1.Controls.Add(Me.保険分単位数5)
        Me.Panel1.Controls.Add(Me.公費回数5)
        Me.Panel1.Controls.Add(Me.公費分単位数5)
        Me.Panel1.Controls.Add(Me.摘要5)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.保険分単位数合計)
        Me.Panel1.Controls.Add(Me.公費分単位数合計)
        Me.Panel1.Controls.Add(Me.ShapeContainer1)
        Me.Panel1.Location = New System.Drawing.Point(20, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(960, 230)
        Me.Panel1.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "識別番号"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(80, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "内容"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(385, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "単位数"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(450, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "回数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(500, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "保険分単位数"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(585, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "公費回数"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(650, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "公費分単位数"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(735, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "摘要"
        '
        '識別番号1
        '
        Me.識別番号1.Location = New System.Drawing.Point(10, 40)
        Me.識別番号1.Name = "識別番号1"
        Me.識別番号1.Size = New System.Drawing.Size(58, 19)
        Me.識別番号1.TabIndex = 16
        '
        '内容1
        '
        Me.内容1.Location = New System.Drawing.Point(78, 40)
        Me.内容1.Name = "内容1"
        Me.内容1.Size = New System.Drawing.Size(295, 19)
        Me.内容1.TabIndex = 17
        '
        '単位数1
        '
        Me.単位数1.Location = New System.Drawing.Point(383, 40)
        Me.単位数1.Name = "単位数1"
        Me.単位数1.Size = New System.Drawing.Size(55, 19)
        Me.単位数1.TabIndex = 18
        Me.単位数1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '回数1
        '
        Me.回数1.Location = New System.Drawing.Point(448, 40)
        Me.回数1.Name = "回数1"
        Me.回数1.Size = New System.Drawing.Size(40, 19)
        Me.回数1.TabIndex = 19
        Me.回数1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '保険分単位数1
        '
        Me.保険分単位数1.Location = New System.Drawing.Point(498, 40)
        Me.保険分単位数1.Name = "保険分単位数1"
        Me.保険分単位数1.Size = New System.Drawing.Size(75, 19)
        Me.保険分単位数1.TabIndex = 20
        Me.保険分単位数1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費回数1
        '
        Me.公費回数1.Location = New System.Drawing.Point(583, 40)
        Me.公費回数1.Name = "公費回数1"
        Me.公費回数1.Size = New System.Drawing.Size(55, 19)
        Me.公費回数1.TabIndex = 21
        Me.公費回数1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費分単位数1
        '
        Me.公費分単位数1.Location = New System.Drawing.Point(648, 40)
        Me.公費分単位数1.Name = "公費分単位数1"
        Me.公費分単位数1.Size = New System.Drawing.Size(75, 19)
        Me.公費分単位数1.TabIndex = 22
        Me.公費分単位数1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '摘要1
        '
        Me.摘要1.Location = New System.Drawing.Point(733, 40)
        Me.摘要1.Name = "摘要1"
        Me.摘要1.Size = New System.Drawing.Size(210, 19)
        Me.摘要1.TabIndex = 23
        '
        '識別番号2
        '
        Me.識別番号2.Location = New System.Drawing.Point(10, 70)
        Me.識別番号2.Name = "識別番号2"
        Me.識別番号2.Size = New System.Drawing.Size(58, 19)
        Me.識別番号2.TabIndex = 24
        '
        '内容2
        '
        Me.内容2.Location = New System.Drawing.Point(78, 70)
        Me.内容2.Name = "内容2"
        Me.内容2.Size = New System.Drawing.Size(295, 19)
        Me.内容2.TabIndex = 25
        '
        '単位数2
        '
        Me.単位数2.Location = New System.Drawing.Point(383, 70)
        Me.単位数2.Name = "単位数2"
        Me.単位数2.Size = New System.Drawing.Size(55, 19)
        Me.単位数2.TabIndex = 26
        Me.単位数2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '回数2
        '
        Me.回数2.Location = New System.Drawing.Point(448, 70)
        Me.回数2.Name = "回数2"
        Me.回数2.Size = New System.Drawing.Size(40, 19)
        Me.回数2.TabIndex = 27
        Me.回数2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '保険分単位数2
        '
        Me.保険分単位数2.Location = New System.Drawing.Point(498, 70)
        Me.保険分単位数2.Name = "保険分単位数2"
        Me.保険分単位数2.Size = New System.Drawing.Size(75, 19)
        Me.保険分単位数2.TabIndex = 28
        Me.保険分単位数2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費回数2
        '
        Me.公費回数2.Location = New System.Drawing.Point(583, 70)
        Me.公費回数2.Name = "公費回数2"
        Me.公費回数2.Size = New System.Drawing.Size(55, 19)
        Me.公費回数2.TabIndex = 29
        Me.公費回数2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費分単位数2
        '
        Me.公費分単位数2.Location = New System.Drawing.Point(648, 70)
        Me.公費分単位数2.Name = "公費分単位数2"
        Me.公費分単位数2.Size = New System.Drawing.Size(75, 19)
        Me.公費分単位数2.TabIndex = 30
        Me.公費分単位数2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '摘要2
        '
        Me.摘要2.Location = New System.Drawing.Point(733, 70)
        Me.摘要2.Name = "摘要2"
        Me.摘要2.Size = New System.Drawing.Size(210, 19)
        Me.摘要2.TabIndex = 31
        '
        '識別番号3
        '
        Me.識別番号3.Location = New System.Drawing.Point(10, 100)
        Me.識別番号3.Name = "識別番号3"
        Me.識別番号3.Size = New System.Drawing.Size(58, 19)
        Me.識別番号3.TabIndex = 32
        '
        '内容3
        '
        Me.内容3.Location = New System.Drawing.Point(78, 100)
        Me.内容3.Name = "内容3"
        Me.内容3.Size = New System.Drawing.Size(295, 19)
        Me.内容3.TabIndex = 33
        '
        '単位数3
        '
        Me.単位数3.Location = New System.Drawing.Point(383, 100)
        Me.単位数3.Name = "単位数3"
        Me.単位数3.Size = New System.Drawing.Size(55, 19)
        Me.単位数3.TabIndex = 34
        Me.単位数3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '回数3
        '
        Me.回数3.Location = New System.Drawing.Point(448, 100)
        Me.回数3.Name = "回数3"
        Me.回数3.Size = New System.Drawing.Size(40, 19)
        Me.回数3.TabIndex = 35
        Me.回数3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '保険分単位数3
        '
        Me.保険分単位数3.Location = New System.Drawing.Point(498, 100)
        Me.保険分単位数3.Name = "保険分単位数3"
        Me.保険分単位数3.Size = New System.Drawing.Size(75, 19)
        Me.保険分単位数3.TabIndex = 36
        Me.保険分単位数3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費回数3
        '
        Me.公費回数3.Location = New System.Drawing.Point(583, 100)
        Me.公費回数3.Name = "公費回数3"
        Me.公費回数3.Size = New System.Drawing.Size(55, 19)
        Me.公費回数3.TabIndex = 37
        Me.公費回数3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費分単位数3
        '
        Me.公費分単位数3.Location = New System.Drawing.Point(648, 100)
        Me.公費分単位数3.Name = "公費分単位数3"
        Me.公費分単位数3.Size = New System.Drawing.Size(75, 19)
        Me.公費分単位数3.TabIndex = 38
        Me.公費分単位数3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '摘要3
        '
        Me.摘要3.Location = New System.Drawing.Point(733, 100)
        Me.摘要3.Name = "摘要3"
        Me.摘要3.Size = New System.Drawing.Size(210, 19)
        Me.摘要3.TabIndex = 39
        '
        '識別番号4
        '
        Me.識別番号4.Location = New System.Drawing.Point(10, 130)
        Me.識別番号4.Name = "識別番号4"
        Me.識別番号4.Size = New System.Drawing.Size(58, 19)
        Me.識別番号4.TabIndex = 40
        '
        '内容4
        '
        Me.内容4.Location = New System.Drawing.Point(78, 130)
        Me.内容4.Name = "内容4"
        Me.内容4.Size = New System.Drawing.Size(295, 19)
        Me.内容4.TabIndex = 41
        '
        '単位数4
        '
        Me.単位数4.Location = New System.Drawing.Point(383, 130)
        Me.単位数4.Name = "単位数4"
        Me.単位数4.Size = New System.Drawing.Size(55, 19)
        Me.単位数4.TabIndex = 42
        Me.単位数4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '回数4
        '
        Me.回数4.Location = New System.Drawing.Point(448, 130)
        Me.回数4.Name = "回数4"
        Me.回数4.Size = New System.Drawing.Size(40, 19)
        Me.回数4.TabIndex = 43
        Me.回数4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '保険分単位数4
        '
        Me.保険分単位数4.Location = New System.Drawing.Point(498, 130)
        Me.保険分単位数4.Name = "保険分単位数4"
        Me.保険分単位数4.Size = New System.Drawing.Size(75, 19)
        Me.保険分単位数4.TabIndex = 44
        Me.保険分単位数4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費回数4
        '
        Me.公費回数4.Location = New System.Drawing.Point(583, 130)
        Me.公費回数4.Name = "公費回数4"
        Me.公費回数4.Size = New System.Drawing.Size(55, 19)
        Me.公費回数4.TabIndex = 45
        Me.公費回数4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費分単位数4
        '
        Me.公費分単位数4.Location = New System.Drawing.Point(648, 130)
        Me.公費分単位数4.Name = "公費分単位数4"
        Me.公費分単位数4.Size = New System.Drawing.Size(75, 19)
        Me.公費分単位数4.TabIndex = 46
        Me.公費分単位数4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '摘要4
        '
        Me.摘要4.Location = New System.Drawing.Point(733, 130)
        Me.摘要4.Name = "摘要4"
        Me.摘要4.Size = New System.Drawing.Size(210, 19)
        Me.摘要4.TabIndex = 47
        '
        '識別番号5
        '
        Me.識別番号5.Location = New System.Drawing.Point(10, 160)
        Me.識別番号5.Name = "識別番号5"
        Me.識別番号5.Size = New System.Drawing.Size(58, 19)
        Me.識別番号5.TabIndex = 48
        '
        '内容5
        '
        Me.内容5.Location = New System.Drawing.Point(78, 160)
        Me.内容5.Name = "内容5"
        Me.内容5.Size = New System.Drawing.Size(295, 19)
        Me.内容5.TabIndex = 49
        '
        '単位数5
        '
        Me.単位数5.Location = New System.Drawing.Point(383, 160)
        Me.単位数5.Name = "単位数5"
        Me.単位数5.Size = New System.Drawing.Size(55, 19)
        Me.単位数5.TabIndex = 50
        Me.単位数5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '回数5
        '
        Me.回数5.Location = New System.Drawing.Point(448, 160)
        Me.回数5.Name = "回数5"
        Me.回数5.Size = New System.Drawing.Size(40, 19)
        Me.回数5.TabIndex = 51
        Me.回数5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '保険分単位数5
        '
        Me.保険分単位数5.Location = New System.Drawing.Point(498, 160)
        Me.保険分単位数5.Name = "保険分単位数5"
        Me.保険分単位数5.Size = New System.Drawing.Size(75, 19)
        Me.保険分単位数5.TabIndex = 52
        Me.保険分単位数5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費回数5
        '
        Me.公費回数5.Location = New System.Drawing.Point(583, 160)
        Me.公費回数5.Name = "公費回数5"
        Me.公費回数5.Size = New System.Drawing.Size(55, 19)
        Me.公費回数5.TabIndex = 53
        Me.公費回数5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費分単位数5
        '
        Me.公費分単位数5.Location = New System.Drawing.Point(648, 160)
        Me.公費分単位数5.Name = "公費分単位数5"
        Me.公費分単位数5.Size = New System.Drawing.Size(75, 19)
        Me.公費分単位数5.TabIndex = 54
        Me.公費分単位数5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '摘要5
        '
        Me.摘要5.Location = New System.Drawing.Point(733, 160)
        Me.摘要5.Name = "摘要5"
        Me.摘要5.Size = New System.Drawing.Size(210, 19)
        Me.摘要5.TabIndex = 55
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(450, 198)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "合計"
        '
        '保険分単位数合計
        '
        Me.保険分単位数合計.Location = New System.Drawing.Point(498, 195)
        Me.保険分単位数合計.Name = "保険分単位数合計"
        Me.保険分単位数合計.Size = New System.Drawing.Size(75, 19)
        Me.保険分単位数合計.TabIndex = 57
        Me.保険分単位数合計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公費分単位数合計
        '
        Me.公費分単位数合計.Location = New System.Drawing.Point(648, 195)
        Me.公費分単位数合計.Name = "公費分単位数合計"
        Me.公費分単位数合計.Size = New System.Drawing.Size(75, 19)
        Me.公費分単位数合計.TabIndex = 58
        Me.公費分単位数合計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape17, Me.LineShape16, Me.LineShape15, Me.LineShape14, Me.LineShape13, Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(958, 228)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 5
        Me.LineShape1.X2 = 950
        Me.LineShape1.Y1 = 5
        Me.LineShape1.Y2 = 5
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 5
        Me.LineShape2.X2 = 950
        Me.LineShape2.Y1 = 33
        Me.LineShape2.Y2 = 33
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 5
        Me.LineShape3.X2 = 950
        Me.LineShape3.Y1 = 65
        Me.LineShape3.Y2 = 65
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 5
        Me.LineShape4.X2 = 950
        Me.LineShape4.Y1 = 95
        Me.LineShape4.Y2 = 95
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 5
        Me.LineShape5.X2 = 950
        Me.LineShape5.Y1 = 125
        Me.LineShape5.Y2 = 125
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 5
        Me.LineShape6.X2 = 950
        Me.LineShape6.Y1 = 155
        Me.LineShape6.Y2 = 155
        '
        'LineShape7
        '
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 5
        Me.LineShape7.X2 = 950
        Me.LineShape7.Y1 = 185
        Me.LineShape7.Y2 = 185
        '
        'LineShape8
        '
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 5
        Me.LineShape8.X2 = 5
        Me.LineShape8.Y1 = 5
        Me.LineShape8.Y2 = 185
        '
        'LineShape9
        '
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 73
        Me.LineShape9.X2 = 73
        Me.LineShape9.Y1 = 5
        Me.LineShape9.Y2 = 185
        '
        'LineShape10
        '
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 378
        Me.LineShape10.X2 = 378
        Me.LineShape10.Y1 = 5
        Me.LineShape10.Y2 = 185
        '
        'LineShape11
        '
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 443
        Me.LineShape11.X2 = 443
        Me.LineShape11.Y1 = 5
        Me.LineShape11.Y2 = 185
        '
        'LineShape12
        '
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 493
        Me.LineShape12.X2 = 493
        Me.LineShape12.Y1 = 5
        Me.LineShape12.Y2 = 185
        '
        'LineShape13
        '
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 578
        Me.LineShape13.X2 = 578
        Me.LineShape13.Y1 = 5
        Me.LineShape13.Y2 = 185
        '
        'LineShape14
        '
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 643
        Me.LineShape14.X2 = 643
        Me.LineShape14.Y1 = 5
        Me.LineShape14.Y2 = 185
        '
        'LineShape15
        '
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.X1 = 728
        Me.LineShape15.X2 = 728
        Me.LineShape15.Y1 = 5
        Me.LineShape15.Y2 = 185
        '
        'LineShape16
        '
        Me.LineShape16.Name = "LineShape16"
        Me.LineShape16.X1 = 950
        Me.LineShape16.X2 = 950
        Me.LineShape16.Y1 = 5
        Me.LineShape16.Y2 = 185
        '
        'LineShape17
        '
        Me.LineShape17.Name = "LineShape17"
        Me.LineShape17.X1 = 493
        Me.LineShape17.X2 = 728
        Me.LineShape17.Y1 = 220
        Me.LineShape17.Y2 = 220
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.特定診療費DataGridView)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.NumericUpDown1)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.btn入力)
        Me.Panel2.Controls.Add(Me.cmdPrevious)
        Me.Panel2.Controls.Add(Me.cmdNext)
        Me.Panel2.Controls.Add(Me.特定診療費BindingNavigator)
        Me.Panel2.Location = New System.Drawing.Point(20, 340)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(960, 300)
        Me.Panel2.TabIndex = 59
        '
        '特定診療費BindingNavigator
        '
        Me.特定診療費BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.特定診療費BindingNavigator.BindingSource = Me.特定診療費BindingSource
        Me.特定診療費BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.特定診療費BindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.特定診療費BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.特定診療費BindingNavigatorSaveItem})
        Me.特定診療費BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.特定診療費BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.特定診療費BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.特定診療費BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.特定診療費BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.特定診療費BindingNavigator.Name = "特定診療費BindingNavigator"
        Me.特定診療費BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.特定診療費BindingNavigator.Size = New System.Drawing.Size(958, 25)
        Me.特定診療費BindingNavigator.TabIndex = 60
        Me.特定診療費BindingNavigator.Text = "特定診療費BindingNavigator"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.Text = "最初に移動"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.Text = "前に戻る"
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
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "現在の場所"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(29, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "項目の総数"
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.Text = "次に移動"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.Text = "最後に移動"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Text = "新規追加"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.Text = "削除"
        '
        '特定診療費BindingNavigatorSaveItem
        '
        Me.特定診療費BindingNavigatorSaveItem.Name = "特定診療費BindingNavigatorSaveItem"
        Me.特定診療費BindingNavigatorSaveItem.Text = "データの保存"
        '
        '特定診療費DataGridView
        '
        Me.特定診療費DataGridView.AllowUserToAddRows = False
        Me.特定診療費DataGridView.AllowUserToDeleteRows = False
        Me.特定診療費DataGridView.AutoGenerateColumns = False
        Me.特定診療費DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.識別番号DataGridViewTextBoxColumn, Me.特定診療費の内容DataGridViewTextBoxColumn, Me.単位数DataGridViewTextBoxColumn, Me.算定単位DataGridViewTextBoxColumn})
        Me.特定診療費DataGridView.DataSource = Me.特定診療費BindingSource
        Me.特定診療費DataGridView.Location = New System.Drawing.Point(10, 30)
        Me.特定診療費DataGridView.MultiSelect = False
        Me.特定診療費DataGridView.Name = "特定診療費DataGridView"
        Me.特定診療費DataGridView.ReadOnly = True
        Me.特定診療費DataGridView.RowTemplate.Height = 21
        Me.特定診療費DataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.特定診療費DataGridView.Size = New System.Drawing.Size(640, 260)
        Me.特定診療費DataGridView.TabIndex = 61
        '
        '識別番号DataGridViewTextBoxColumn
        '
        Me.識別番号DataGridViewTextBoxColumn.DataPropertyName = "識別番号"
        Me.識別番号DataGridViewTextBoxColumn.HeaderText = "識別番号"
        Me.識別番号DataGridViewTextBoxColumn.Name = "識別番号DataGridViewTextBoxColumn"
        Me.識別番号DataGridViewTextBoxColumn.ReadOnly = True
        '
        '特定診療費の内容DataGridViewTextBoxColumn
        '
        Me.特定診療費の内容DataGridViewTextBoxColumn.DataPropertyName = "特定診療費の内容"
        Me.特定診療費の内容DataGridViewTextBoxColumn.HeaderText = "特定診療費の内容"
        Me.特定診療費の内容DataGridViewTextBoxColumn.Name = "特定診療費の内容DataGridViewTextBoxColumn"
        Me.特定診療費の内容DataGridViewTextBoxColumn.ReadOnly = True
        '
        '単位数DataGridViewTextBoxColumn
        '
        Me.単位数DataGridViewTextBoxColumn.DataPropertyName = "単位数"
        Me.単位数DataGridViewTextBoxColumn.HeaderText = "単位数"
        Me.単位数DataGridViewTextBoxColumn.Name = "単位数DataGridViewTextBoxColumn"
        Me.単位数DataGridViewTextBoxColumn.ReadOnly = True
        '
        '算定単位DataGridViewTextBoxColumn
        '
        Me.算定単位DataGridViewTextBoxColumn.DataPropertyName = "算定単位"
        Me.算定単位DataGridViewTextBoxColumn.HeaderText = "算定単位"
        Me.算定単位DataGridViewTextBoxColumn.Name = "算定単位DataGridViewTextBoxColumn"
        Me.算定単位DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(660, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(290, 40)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "「回数」を選んでから、コードの行をクリックするか「入力」を押してください。"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(660, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "回数"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(700, 89)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 19)
        Me.NumericUpDown1.TabIndex = 64
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(765, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "回"
        '
        'btn入力
        '
        Me.btn入力.Location = New System.Drawing.Point(660, 125)
        Me.btn入力.Name = "btn入力"
        Me.btn入力.Size = New System.Drawing.Size(120, 35)
        Me.btn入力.TabIndex = 66
        Me.btn入力.Text = "入力"
        Me.btn入力.UseVisualStyleBackColor = True
        '
        'cmdPrevious
        '
        Me.cmdPrevious.Location = New System.Drawing.Point(660, 175)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.Size = New System.Drawing.Size(80, 30)
        Me.cmdPrevious.TabIndex = 67
        Me.cmdPrevious.Text = "前へ"
        Me.cmdPrevious.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(750, 175)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(80, 30)
        Me.cmdNext.TabIndex = 68
        Me.cmdNext.Text = "次へ"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel238)
        Me.Panel3.Controls.Add(Me.cmdヘルプ)
        Me.Panel3.Controls.Add(Me.cmd戻る)
        Me.Panel3.Location = New System.Drawing.Point(20, 648)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(960, 45)
        Me.Panel3.TabIndex = 69
        '
        'Panel238
        '
        Me.Panel238.Controls.Add(Me.Label18)
        Me.Panel238.Location = New System.Drawing.Point(5, 8)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(700, 28)
        Me.Panel238.TabIndex = 70
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(8, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(456, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "記入要領、操作要領がわからないときは、「F1」キー又は「ヘルプ」ボタンを押して下さい。"
        '
        'cmdヘルプ
        '
        Me.cmdヘルプ.Location = New System.Drawing.Point(780, 5)
        Me.cmdヘルプ.Name = "cmdヘルプ"
        Me.cmdヘルプ.Size = New System.Drawing.Size(80, 35)
        Me.cmdヘルプ.TabIndex = 71
        Me.cmdヘルプ.Text = "ヘルプ"
        Me.cmdヘルプ.UseVisualStyleBackColor = True
        '
        'cmd戻る
        '
        Me.cmd戻る.Location = New System.Drawing.Point(870, 5)
        Me.cmd戻る.Name = "cmd戻る"
        Me.cmd戻る.Size = New System.Drawing.Size(80, 35)
        Me.cmd戻る.TabIndex = 72
        Me.cmd戻る.Text = "戻る"
        Me.cmd戻る.UseVisualStyleBackColor = True
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '特定診療費BindingSource
        '
        Me.特定診療費BindingSource.DataMember = "特定診療費"
        Me.特定診療費BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '特定診療費TableAdapter
        '
        Me.特定診療費TableAdapter.ClearBeforeFill = True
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
        '様式第十BindingSource
        '
        Me.様式第十BindingSource.DataMember = "様式第十"
        Me.様式第十BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '様式第十TableAdapter
        '
        Me.様式第十TableAdapter.ClearBeforeFill = True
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
        '特定診療費
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 705)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.整理番号)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt傷病名)
        Me.Controls.Add(Me.Panel239)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.MaximizeBox = False
        Me.Name = "特定診療費"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "特定診療費"
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定診療費BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第五BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第十BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護記録マスタBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定診療費DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.特定診療費BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.特定診療費BindingNavigator.ResumeLayout(False)
        Me.特定診療費BindingNavigator.PerformLayout()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
