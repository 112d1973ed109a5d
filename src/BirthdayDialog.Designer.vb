<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BirthdayDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.grpGengo = New System.Windows.Forms.GroupBox
        Me.tgl昭和 = New System.Windows.Forms.RadioButton
        Me.tgl大正 = New System.Windows.Forms.RadioButton
        Me.tgl明治 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbo月 = New System.Windows.Forms.ComboBox
        Me.cbo年 = New System.Windows.Forms.ComboBox
        Me.grpDays = New System.Windows.Forms.GroupBox
        Me.tglDays31 = New System.Windows.Forms.RadioButton
        Me.tglDays24 = New System.Windows.Forms.RadioButton
        Me.tglDays25 = New System.Windows.Forms.RadioButton
        Me.tglDays30 = New System.Windows.Forms.RadioButton
        Me.tglDays18 = New System.Windows.Forms.RadioButton
        Me.tglDays23 = New System.Windows.Forms.RadioButton
        Me.tglDays12 = New System.Windows.Forms.RadioButton
        Me.tglDays29 = New System.Windows.Forms.RadioButton
        Me.tglDays17 = New System.Windows.Forms.RadioButton
        Me.tglDays22 = New System.Windows.Forms.RadioButton
        Me.tglDays6 = New System.Windows.Forms.RadioButton
        Me.tglDays16 = New System.Windows.Forms.RadioButton
        Me.tglDays28 = New System.Windows.Forms.RadioButton
        Me.tglDays11 = New System.Windows.Forms.RadioButton
        Me.tglDays21 = New System.Windows.Forms.RadioButton
        Me.tglDays10 = New System.Windows.Forms.RadioButton
        Me.tglDays15 = New System.Windows.Forms.RadioButton
        Me.tglDays27 = New System.Windows.Forms.RadioButton
        Me.tglDays5 = New System.Windows.Forms.RadioButton
        Me.tglDays20 = New System.Windows.Forms.RadioButton
        Me.tglDays9 = New System.Windows.Forms.RadioButton
        Me.tglDays14 = New System.Windows.Forms.RadioButton
        Me.tglDays26 = New System.Windows.Forms.RadioButton
        Me.tglDays4 = New System.Windows.Forms.RadioButton
        Me.tglDays19 = New System.Windows.Forms.RadioButton
        Me.tglDays8 = New System.Windows.Forms.RadioButton
        Me.tglDays13 = New System.Windows.Forms.RadioButton
        Me.tglDays3 = New System.Windows.Forms.RadioButton
        Me.tglDays7 = New System.Windows.Forms.RadioButton
        Me.tglDays2 = New System.Windows.Forms.RadioButton
        Me.tglDays1 = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpGengo.SuspendLayout()
        Me.grpDays.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(91, 208)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'grpGengo
        '
        Me.grpGengo.Controls.Add(Me.tgl昭和)
        Me.grpGengo.Controls.Add(Me.tgl大正)
        Me.grpGengo.Controls.Add(Me.tgl明治)
        Me.grpGengo.Location = New System.Drawing.Point(19, 4)
        Me.grpGengo.Name = "grpGengo"
        Me.grpGengo.Size = New System.Drawing.Size(141, 39)
        Me.grpGengo.TabIndex = 92
        Me.grpGengo.TabStop = False
        '
        'tgl昭和
        '
        Me.tgl昭和.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl昭和.AutoSize = True
        Me.tgl昭和.BackColor = System.Drawing.Color.Blue
        Me.tgl昭和.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tgl昭和.ForeColor = System.Drawing.Color.White
        Me.tgl昭和.Location = New System.Drawing.Point(90, 10)
        Me.tgl昭和.Name = "tgl昭和"
        Me.tgl昭和.Size = New System.Drawing.Size(41, 24)
        Me.tgl昭和.TabIndex = 2
        Me.tgl昭和.TabStop = True
        Me.tgl昭和.Text = "昭和"
        Me.tgl昭和.UseVisualStyleBackColor = False
        '
        'tgl大正
        '
        Me.tgl大正.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl大正.AutoSize = True
        Me.tgl大正.BackColor = System.Drawing.Color.Blue
        Me.tgl大正.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tgl大正.ForeColor = System.Drawing.Color.White
        Me.tgl大正.Location = New System.Drawing.Point(50, 10)
        Me.tgl大正.Name = "tgl大正"
        Me.tgl大正.Size = New System.Drawing.Size(41, 24)
        Me.tgl大正.TabIndex = 1
        Me.tgl大正.TabStop = True
        Me.tgl大正.Text = "大正"
        Me.tgl大正.UseVisualStyleBackColor = False
        '
        'tgl明治
        '
        Me.tgl明治.Appearance = System.Windows.Forms.Appearance.Button
        Me.tgl明治.AutoSize = True
        Me.tgl明治.BackColor = System.Drawing.Color.Blue
        Me.tgl明治.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tgl明治.ForeColor = System.Drawing.Color.White
        Me.tgl明治.Location = New System.Drawing.Point(11, 10)
        Me.tgl明治.Name = "tgl明治"
        Me.tgl明治.Size = New System.Drawing.Size(41, 24)
        Me.tgl明治.TabIndex = 0
        Me.tgl明治.TabStop = True
        Me.tgl明治.Text = "明治"
        Me.tgl明治.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(159, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "月"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 91
        Me.Label3.Text = "日"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(82, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "年"
        '
        'cbo月
        '
        Me.cbo月.FormattingEnabled = True
        Me.cbo月.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.cbo月.Location = New System.Drawing.Point(111, 45)
        Me.cbo月.Name = "cbo月"
        Me.cbo月.Size = New System.Drawing.Size(42, 20)
        Me.cbo月.TabIndex = 87
        '
        'cbo年
        '
        Me.cbo年.FormattingEnabled = True
        Me.cbo年.Location = New System.Drawing.Point(34, 45)
        Me.cbo年.Name = "cbo年"
        Me.cbo年.Size = New System.Drawing.Size(41, 20)
        Me.cbo年.TabIndex = 88
        '
        'grpDays
        '
        Me.grpDays.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.grpDays.Controls.Add(Me.tglDays31)
        Me.grpDays.Controls.Add(Me.tglDays24)
        Me.grpDays.Controls.Add(Me.tglDays25)
        Me.grpDays.Controls.Add(Me.tglDays30)
        Me.grpDays.Controls.Add(Me.tglDays18)
        Me.grpDays.Controls.Add(Me.tglDays23)
        Me.grpDays.Controls.Add(Me.tglDays12)
        Me.grpDays.Controls.Add(Me.tglDays29)
        Me.grpDays.Controls.Add(Me.tglDays17)
        Me.grpDays.Controls.Add(Me.tglDays22)
        Me.grpDays.Controls.Add(Me.tglDays6)
        Me.grpDays.Controls.Add(Me.tglDays16)
        Me.grpDays.Controls.Add(Me.tglDays28)
        Me.grpDays.Controls.Add(Me.tglDays11)
        Me.grpDays.Controls.Add(Me.tglDays21)
        Me.grpDays.Controls.Add(Me.tglDays10)
        Me.grpDays.Controls.Add(Me.tglDays15)
        Me.grpDays.Controls.Add(Me.tglDays27)
        Me.grpDays.Controls.Add(Me.tglDays5)
        Me.grpDays.Controls.Add(Me.tglDays20)
        Me.grpDays.Controls.Add(Me.tglDays9)
        Me.grpDays.Controls.Add(Me.tglDays14)
        Me.grpDays.Controls.Add(Me.tglDays26)
        Me.grpDays.Controls.Add(Me.tglDays4)
        Me.grpDays.Controls.Add(Me.tglDays19)
        Me.grpDays.Controls.Add(Me.tglDays8)
        Me.grpDays.Controls.Add(Me.tglDays13)
        Me.grpDays.Controls.Add(Me.tglDays3)
        Me.grpDays.Controls.Add(Me.tglDays7)
        Me.grpDays.Controls.Add(Me.tglDays2)
        Me.grpDays.Controls.Add(Me.tglDays1)
        Me.grpDays.Location = New System.Drawing.Point(38, 74)
        Me.grpDays.Name = "grpDays"
        Me.grpDays.Size = New System.Drawing.Size(189, 120)
        Me.grpDays.TabIndex = 93
        Me.grpDays.TabStop = False
        '
        'tglDays31
        '
        Me.tglDays31.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays31.AutoSize = True
        Me.tglDays31.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays31.Location = New System.Drawing.Point(50, 89)
        Me.tglDays31.Name = "tglDays31"
        Me.tglDays31.Size = New System.Drawing.Size(27, 22)
        Me.tglDays31.TabIndex = 31
        Me.tglDays31.TabStop = True
        Me.tglDays31.Text = "31"
        Me.tglDays31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays31.UseVisualStyleBackColor = False
        '
        'tglDays24
        '
        Me.tglDays24.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays24.AutoSize = True
        Me.tglDays24.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays24.Location = New System.Drawing.Point(50, 68)
        Me.tglDays24.Name = "tglDays24"
        Me.tglDays24.Size = New System.Drawing.Size(27, 22)
        Me.tglDays24.TabIndex = 24
        Me.tglDays24.TabStop = True
        Me.tglDays24.Text = "24"
        Me.tglDays24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays24.UseVisualStyleBackColor = False
        '
        'tglDays25
        '
        Me.tglDays25.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays25.AutoSize = True
        Me.tglDays25.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays25.Location = New System.Drawing.Point(74, 68)
        Me.tglDays25.Name = "tglDays25"
        Me.tglDays25.Size = New System.Drawing.Size(27, 22)
        Me.tglDays25.TabIndex = 25
        Me.tglDays25.TabStop = True
        Me.tglDays25.Text = "25"
        Me.tglDays25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays25.UseVisualStyleBackColor = False
        '
        'tglDays30
        '
        Me.tglDays30.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays30.AutoSize = True
        Me.tglDays30.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays30.Location = New System.Drawing.Point(25, 89)
        Me.tglDays30.Name = "tglDays30"
        Me.tglDays30.Size = New System.Drawing.Size(27, 22)
        Me.tglDays30.TabIndex = 30
        Me.tglDays30.TabStop = True
        Me.tglDays30.Text = "30"
        Me.tglDays30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays30.UseVisualStyleBackColor = False
        '
        'tglDays18
        '
        Me.tglDays18.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays18.AutoSize = True
        Me.tglDays18.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays18.Location = New System.Drawing.Point(73, 47)
        Me.tglDays18.Name = "tglDays18"
        Me.tglDays18.Size = New System.Drawing.Size(27, 22)
        Me.tglDays18.TabIndex = 18
        Me.tglDays18.TabStop = True
        Me.tglDays18.Text = "18"
        Me.tglDays18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays18.UseVisualStyleBackColor = False
        '
        'tglDays23
        '
        Me.tglDays23.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays23.AutoSize = True
        Me.tglDays23.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays23.Location = New System.Drawing.Point(25, 68)
        Me.tglDays23.Name = "tglDays23"
        Me.tglDays23.Size = New System.Drawing.Size(27, 22)
        Me.tglDays23.TabIndex = 23
        Me.tglDays23.TabStop = True
        Me.tglDays23.Text = "23"
        Me.tglDays23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays23.UseVisualStyleBackColor = False
        '
        'tglDays12
        '
        Me.tglDays12.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays12.AutoSize = True
        Me.tglDays12.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays12.Location = New System.Drawing.Point(99, 27)
        Me.tglDays12.Name = "tglDays12"
        Me.tglDays12.Size = New System.Drawing.Size(27, 22)
        Me.tglDays12.TabIndex = 12
        Me.tglDays12.TabStop = True
        Me.tglDays12.Text = "12"
        Me.tglDays12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays12.UseVisualStyleBackColor = False
        '
        'tglDays29
        '
        Me.tglDays29.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays29.AutoSize = True
        Me.tglDays29.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays29.Location = New System.Drawing.Point(0, 89)
        Me.tglDays29.Name = "tglDays29"
        Me.tglDays29.Size = New System.Drawing.Size(27, 22)
        Me.tglDays29.TabIndex = 29
        Me.tglDays29.TabStop = True
        Me.tglDays29.Text = "29"
        Me.tglDays29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays29.UseVisualStyleBackColor = False
        '
        'tglDays17
        '
        Me.tglDays17.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays17.AutoSize = True
        Me.tglDays17.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays17.Location = New System.Drawing.Point(48, 47)
        Me.tglDays17.Name = "tglDays17"
        Me.tglDays17.Size = New System.Drawing.Size(27, 22)
        Me.tglDays17.TabIndex = 17
        Me.tglDays17.TabStop = True
        Me.tglDays17.Text = "17"
        Me.tglDays17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays17.UseVisualStyleBackColor = False
        '
        'tglDays22
        '
        Me.tglDays22.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays22.AutoSize = True
        Me.tglDays22.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays22.Location = New System.Drawing.Point(0, 68)
        Me.tglDays22.Name = "tglDays22"
        Me.tglDays22.Size = New System.Drawing.Size(27, 22)
        Me.tglDays22.TabIndex = 22
        Me.tglDays22.TabStop = True
        Me.tglDays22.Text = "22"
        Me.tglDays22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays22.UseVisualStyleBackColor = False
        '
        'tglDays6
        '
        Me.tglDays6.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays6.AutoSize = True
        Me.tglDays6.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays6.Location = New System.Drawing.Point(124, 7)
        Me.tglDays6.Name = "tglDays6"
        Me.tglDays6.Size = New System.Drawing.Size(25, 22)
        Me.tglDays6.TabIndex = 6
        Me.tglDays6.TabStop = True
        Me.tglDays6.Text = " 6"
        Me.tglDays6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays6.UseVisualStyleBackColor = False
        '
        'tglDays16
        '
        Me.tglDays16.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays16.AutoSize = True
        Me.tglDays16.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays16.Location = New System.Drawing.Point(24, 47)
        Me.tglDays16.Name = "tglDays16"
        Me.tglDays16.Size = New System.Drawing.Size(27, 22)
        Me.tglDays16.TabIndex = 16
        Me.tglDays16.TabStop = True
        Me.tglDays16.Text = "16"
        Me.tglDays16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays16.UseVisualStyleBackColor = False
        '
        'tglDays28
        '
        Me.tglDays28.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays28.AutoSize = True
        Me.tglDays28.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays28.Location = New System.Drawing.Point(147, 68)
        Me.tglDays28.Name = "tglDays28"
        Me.tglDays28.Size = New System.Drawing.Size(27, 22)
        Me.tglDays28.TabIndex = 28
        Me.tglDays28.TabStop = True
        Me.tglDays28.Text = "28"
        Me.tglDays28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays28.UseVisualStyleBackColor = False
        '
        'tglDays11
        '
        Me.tglDays11.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays11.AutoSize = True
        Me.tglDays11.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays11.Location = New System.Drawing.Point(74, 27)
        Me.tglDays11.Name = "tglDays11"
        Me.tglDays11.Size = New System.Drawing.Size(27, 22)
        Me.tglDays11.TabIndex = 11
        Me.tglDays11.TabStop = True
        Me.tglDays11.Text = "11"
        Me.tglDays11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays11.UseVisualStyleBackColor = False
        '
        'tglDays21
        '
        Me.tglDays21.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays21.AutoSize = True
        Me.tglDays21.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays21.Location = New System.Drawing.Point(146, 47)
        Me.tglDays21.Name = "tglDays21"
        Me.tglDays21.Size = New System.Drawing.Size(27, 22)
        Me.tglDays21.TabIndex = 21
        Me.tglDays21.TabStop = True
        Me.tglDays21.Text = "21"
        Me.tglDays21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays21.UseVisualStyleBackColor = False
        '
        'tglDays10
        '
        Me.tglDays10.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays10.AutoSize = True
        Me.tglDays10.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays10.Location = New System.Drawing.Point(49, 27)
        Me.tglDays10.Name = "tglDays10"
        Me.tglDays10.Size = New System.Drawing.Size(27, 22)
        Me.tglDays10.TabIndex = 10
        Me.tglDays10.TabStop = True
        Me.tglDays10.Text = "10"
        Me.tglDays10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays10.UseVisualStyleBackColor = False
        '
        'tglDays15
        '
        Me.tglDays15.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays15.AutoSize = True
        Me.tglDays15.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays15.Location = New System.Drawing.Point(-1, 47)
        Me.tglDays15.Name = "tglDays15"
        Me.tglDays15.Size = New System.Drawing.Size(27, 22)
        Me.tglDays15.TabIndex = 15
        Me.tglDays15.TabStop = True
        Me.tglDays15.Text = "15"
        Me.tglDays15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays15.UseVisualStyleBackColor = False
        '
        'tglDays27
        '
        Me.tglDays27.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays27.AutoSize = True
        Me.tglDays27.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays27.Location = New System.Drawing.Point(125, 68)
        Me.tglDays27.Name = "tglDays27"
        Me.tglDays27.Size = New System.Drawing.Size(27, 22)
        Me.tglDays27.TabIndex = 27
        Me.tglDays27.TabStop = True
        Me.tglDays27.Text = "27"
        Me.tglDays27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays27.UseVisualStyleBackColor = False
        '
        'tglDays5
        '
        Me.tglDays5.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays5.AutoSize = True
        Me.tglDays5.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays5.Location = New System.Drawing.Point(99, 7)
        Me.tglDays5.Name = "tglDays5"
        Me.tglDays5.Size = New System.Drawing.Size(25, 22)
        Me.tglDays5.TabIndex = 5
        Me.tglDays5.TabStop = True
        Me.tglDays5.Text = " 5"
        Me.tglDays5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays5.UseVisualStyleBackColor = False
        '
        'tglDays20
        '
        Me.tglDays20.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays20.AutoSize = True
        Me.tglDays20.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays20.Location = New System.Drawing.Point(124, 47)
        Me.tglDays20.Name = "tglDays20"
        Me.tglDays20.Size = New System.Drawing.Size(27, 22)
        Me.tglDays20.TabIndex = 20
        Me.tglDays20.TabStop = True
        Me.tglDays20.Text = "20"
        Me.tglDays20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays20.UseVisualStyleBackColor = False
        '
        'tglDays9
        '
        Me.tglDays9.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays9.AutoSize = True
        Me.tglDays9.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays9.Location = New System.Drawing.Point(25, 27)
        Me.tglDays9.Name = "tglDays9"
        Me.tglDays9.Size = New System.Drawing.Size(25, 22)
        Me.tglDays9.TabIndex = 9
        Me.tglDays9.TabStop = True
        Me.tglDays9.Text = " 9"
        Me.tglDays9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays9.UseVisualStyleBackColor = False
        '
        'tglDays14
        '
        Me.tglDays14.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays14.AutoSize = True
        Me.tglDays14.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays14.Location = New System.Drawing.Point(146, 27)
        Me.tglDays14.Name = "tglDays14"
        Me.tglDays14.Size = New System.Drawing.Size(27, 22)
        Me.tglDays14.TabIndex = 14
        Me.tglDays14.TabStop = True
        Me.tglDays14.Text = "14"
        Me.tglDays14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays14.UseVisualStyleBackColor = False
        '
        'tglDays26
        '
        Me.tglDays26.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays26.AutoSize = True
        Me.tglDays26.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays26.Location = New System.Drawing.Point(100, 68)
        Me.tglDays26.Name = "tglDays26"
        Me.tglDays26.Size = New System.Drawing.Size(27, 22)
        Me.tglDays26.TabIndex = 26
        Me.tglDays26.TabStop = True
        Me.tglDays26.Text = "26"
        Me.tglDays26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays26.UseVisualStyleBackColor = False
        '
        'tglDays4
        '
        Me.tglDays4.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays4.AutoSize = True
        Me.tglDays4.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays4.Location = New System.Drawing.Point(75, 7)
        Me.tglDays4.Name = "tglDays4"
        Me.tglDays4.Size = New System.Drawing.Size(25, 22)
        Me.tglDays4.TabIndex = 4
        Me.tglDays4.TabStop = True
        Me.tglDays4.Text = " 4"
        Me.tglDays4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays4.UseVisualStyleBackColor = False
        '
        'tglDays19
        '
        Me.tglDays19.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays19.AutoSize = True
        Me.tglDays19.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays19.Location = New System.Drawing.Point(99, 47)
        Me.tglDays19.Name = "tglDays19"
        Me.tglDays19.Size = New System.Drawing.Size(27, 22)
        Me.tglDays19.TabIndex = 19
        Me.tglDays19.TabStop = True
        Me.tglDays19.Text = "19"
        Me.tglDays19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays19.UseVisualStyleBackColor = False
        '
        'tglDays8
        '
        Me.tglDays8.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays8.AutoSize = True
        Me.tglDays8.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays8.Location = New System.Drawing.Point(0, 27)
        Me.tglDays8.Name = "tglDays8"
        Me.tglDays8.Size = New System.Drawing.Size(25, 22)
        Me.tglDays8.TabIndex = 8
        Me.tglDays8.TabStop = True
        Me.tglDays8.Text = " 8"
        Me.tglDays8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays8.UseVisualStyleBackColor = False
        '
        'tglDays13
        '
        Me.tglDays13.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays13.AutoSize = True
        Me.tglDays13.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays13.Location = New System.Drawing.Point(124, 27)
        Me.tglDays13.Name = "tglDays13"
        Me.tglDays13.Size = New System.Drawing.Size(27, 22)
        Me.tglDays13.TabIndex = 13
        Me.tglDays13.TabStop = True
        Me.tglDays13.Text = "13"
        Me.tglDays13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays13.UseVisualStyleBackColor = False
        '
        'tglDays3
        '
        Me.tglDays3.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays3.AutoSize = True
        Me.tglDays3.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays3.Location = New System.Drawing.Point(50, 7)
        Me.tglDays3.Name = "tglDays3"
        Me.tglDays3.Size = New System.Drawing.Size(25, 22)
        Me.tglDays3.TabIndex = 3
        Me.tglDays3.TabStop = True
        Me.tglDays3.Text = " 3"
        Me.tglDays3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays3.UseVisualStyleBackColor = False
        '
        'tglDays7
        '
        Me.tglDays7.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays7.AutoSize = True
        Me.tglDays7.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays7.Location = New System.Drawing.Point(148, 7)
        Me.tglDays7.Name = "tglDays7"
        Me.tglDays7.Size = New System.Drawing.Size(25, 22)
        Me.tglDays7.TabIndex = 7
        Me.tglDays7.TabStop = True
        Me.tglDays7.Text = " 7"
        Me.tglDays7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays7.UseVisualStyleBackColor = False
        '
        'tglDays2
        '
        Me.tglDays2.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays2.AutoSize = True
        Me.tglDays2.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays2.Location = New System.Drawing.Point(25, 7)
        Me.tglDays2.Name = "tglDays2"
        Me.tglDays2.Size = New System.Drawing.Size(25, 22)
        Me.tglDays2.TabIndex = 2
        Me.tglDays2.TabStop = True
        Me.tglDays2.Text = " 2"
        Me.tglDays2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays2.UseVisualStyleBackColor = False
        '
        'tglDays1
        '
        Me.tglDays1.Appearance = System.Windows.Forms.Appearance.Button
        Me.tglDays1.AutoSize = True
        Me.tglDays1.BackColor = System.Drawing.SystemColors.Control
        Me.tglDays1.Location = New System.Drawing.Point(0, 7)
        Me.tglDays1.Name = "tglDays1"
        Me.tglDays1.Size = New System.Drawing.Size(25, 22)
        Me.tglDays1.TabIndex = 1
        Me.tglDays1.TabStop = True
        Me.tglDays1.Text = " 1"
        Me.tglDays1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tglDays1.UseVisualStyleBackColor = False
        '
        'BirthdayDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(249, 246)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpDays)
        Me.Controls.Add(Me.grpGengo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbo月)
        Me.Controls.Add(Me.cbo年)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BirthdayDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpGengo.ResumeLayout(False)
        Me.grpGengo.PerformLayout()
        Me.grpDays.ResumeLayout(False)
        Me.grpDays.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpGengo As System.Windows.Forms.GroupBox
    Friend WithEvents tgl昭和 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl大正 As System.Windows.Forms.RadioButton
    Friend WithEvents tgl明治 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbo月 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo年 As System.Windows.Forms.ComboBox
    Friend WithEvents grpDays As System.Windows.Forms.GroupBox
    Friend WithEvents tglDays31 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays24 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays25 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays30 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays18 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays23 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays12 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays29 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays17 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays22 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays6 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays16 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays28 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays11 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays21 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays10 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays15 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays27 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays5 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays20 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays9 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays14 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays26 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays4 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays19 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays8 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays13 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays3 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays7 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays2 As System.Windows.Forms.RadioButton
    Friend WithEvents tglDays1 As System.Windows.Forms.RadioButton

End Class
