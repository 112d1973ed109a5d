<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CSVファイル送信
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CSVファイル送信))
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.btnあいさつ文 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnドキュメント = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt添付資料10 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt添付資料9 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt添付資料6 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt添付資料8 = New System.Windows.Forms.TextBox()
        Me.txt添付資料3 = New System.Windows.Forms.TextBox()
        Me.txt添付資料5 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt添付資料7 = New System.Windows.Forms.TextBox()
        Me.txt添付資料2 = New System.Windows.Forms.TextBox()
        Me.txt添付資料4 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt添付資料1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdメール送信 = New System.Windows.Forms.Button()
        Me.cmd印刷 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.件名 = New System.Windows.Forms.TextBox()
        Me.宛先 = New System.Windows.Forms.TextBox()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel238 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel239 = New System.Windows.Forms.Panel()
        Me.メッセージ = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.担当者 = New System.Windows.Forms.TextBox()
        Me.パスワード = New System.Windows.Forms.TextBox()
        Me.ユーザー名 = New System.Windows.Forms.TextBox()
        Me.SMTPサーバー = New System.Windows.Forms.TextBox()
        Me.送信日 = New System.Windows.Forms.TextBox()
        Me.送信元メールアドレス = New System.Windows.Forms.TextBox()
        Me.送信元 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel238.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(43, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(479, 32)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "一度に10個までのCSVファイルが添付ファイルとして送信できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10個以上CSVフ" & _
            "ァイルを送信する場合は、分割して送信してください。"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Blue
        Me.TextBox2.ForeColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(44, 414)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(76, 19)
        Me.TextBox2.TabIndex = 60
        Me.TextBox2.Text = "　添付資料"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Blue
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(50, 234)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(59, 19)
        Me.TextBox4.TabIndex = 59
        Me.TextBox4.Text = "　送信元"
        '
        'btnあいさつ文
        '
        Me.btnあいさつ文.ForeColor = System.Drawing.Color.Blue
        Me.btnあいさつ文.Location = New System.Drawing.Point(822, 357)
        Me.btnあいさつ文.Name = "btnあいさつ文"
        Me.btnあいさつ文.Size = New System.Drawing.Size(102, 30)
        Me.btnあいさつ文.TabIndex = 58
        Me.btnあいさつ文.Text = "あいさつ文"
        Me.btnあいさつ文.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(539, 403)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "本文:"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Blue
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(523, 234)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(59, 19)
        Me.TextBox1.TabIndex = 55
        Me.TextBox1.Text = "　送信先"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.btnドキュメント)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.txt添付資料10)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.txt添付資料9)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.txt添付資料6)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.txt添付資料8)
        Me.Panel3.Controls.Add(Me.txt添付資料3)
        Me.Panel3.Controls.Add(Me.txt添付資料5)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.txt添付資料7)
        Me.Panel3.Controls.Add(Me.txt添付資料2)
        Me.Panel3.Controls.Add(Me.txt添付資料4)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.txt添付資料1)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Location = New System.Drawing.Point(34, 421)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(492, 295)
        Me.Panel3.TabIndex = 53
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(121, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(338, 24)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "添付する資料毎に左のボタンを押し、表示されたダイアログから添付する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "資料を抽出して下さい。その" & _
            "度に下記に添付資料が表記されます。"
        '
        'btnドキュメント
        '
        Me.btnドキュメント.ForeColor = System.Drawing.Color.Blue
        Me.btnドキュメント.Location = New System.Drawing.Point(14, 12)
        Me.btnドキュメント.Name = "btnドキュメント"
        Me.btnドキュメント.Size = New System.Drawing.Size(88, 25)
        Me.btnドキュメント.TabIndex = 36
        Me.btnドキュメント.Text = "添付資料抽出"
        Me.btnドキュメント.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(11, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(0, 12)
        Me.Label13.TabIndex = 35
        '
        'txt添付資料10
        '
        Me.txt添付資料10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料10.Location = New System.Drawing.Point(66, 264)
        Me.txt添付資料10.Name = "txt添付資料10"
        Me.txt添付資料10.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料10.TabIndex = 34
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(11, 267)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(59, 12)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "資料名10："
        '
        'txt添付資料9
        '
        Me.txt添付資料9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料9.Location = New System.Drawing.Point(66, 239)
        Me.txt添付資料9.Name = "txt添付資料9"
        Me.txt添付資料9.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料9.TabIndex = 34
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(11, 242)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "資料名9："
        '
        'txt添付資料6
        '
        Me.txt添付資料6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料6.Location = New System.Drawing.Point(66, 165)
        Me.txt添付資料6.Name = "txt添付資料6"
        Me.txt添付資料6.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料6.TabIndex = 34
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(11, 168)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "資料名6："
        '
        'txt添付資料8
        '
        Me.txt添付資料8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料8.Location = New System.Drawing.Point(66, 213)
        Me.txt添付資料8.Name = "txt添付資料8"
        Me.txt添付資料8.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料8.TabIndex = 34
        '
        'txt添付資料3
        '
        Me.txt添付資料3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料3.Location = New System.Drawing.Point(66, 91)
        Me.txt添付資料3.Name = "txt添付資料3"
        Me.txt添付資料3.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料3.TabIndex = 34
        '
        'txt添付資料5
        '
        Me.txt添付資料5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料5.Location = New System.Drawing.Point(66, 139)
        Me.txt添付資料5.Name = "txt添付資料5"
        Me.txt添付資料5.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料5.TabIndex = 34
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(11, 216)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "資料名8："
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(11, 94)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 12)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "資料名3："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(11, 142)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "資料名5："
        '
        'txt添付資料7
        '
        Me.txt添付資料7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料7.Location = New System.Drawing.Point(66, 189)
        Me.txt添付資料7.Name = "txt添付資料7"
        Me.txt添付資料7.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料7.TabIndex = 34
        '
        'txt添付資料2
        '
        Me.txt添付資料2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料2.Location = New System.Drawing.Point(66, 65)
        Me.txt添付資料2.Name = "txt添付資料2"
        Me.txt添付資料2.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料2.TabIndex = 34
        '
        'txt添付資料4
        '
        Me.txt添付資料4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料4.Location = New System.Drawing.Point(66, 115)
        Me.txt添付資料4.Name = "txt添付資料4"
        Me.txt添付資料4.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料4.TabIndex = 34
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(11, 192)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "資料名7："
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(11, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "資料名2："
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(11, 118)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "資料名4："
        '
        'txt添付資料1
        '
        Me.txt添付資料1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt添付資料1.Location = New System.Drawing.Point(66, 41)
        Me.txt添付資料1.Name = "txt添付資料1"
        Me.txt添付資料1.Size = New System.Drawing.Size(419, 19)
        Me.txt添付資料1.TabIndex = 34
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(11, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "資料名1："
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Location = New System.Drawing.Point(35, 126)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(898, 88)
        Me.Panel2.TabIndex = 51
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(6, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(877, 77)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(38, 129)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(898, 88)
        Me.Panel1.TabIndex = 50
        '
        'cmdメール送信
        '
        Me.cmdメール送信.Location = New System.Drawing.Point(553, 80)
        Me.cmdメール送信.Name = "cmdメール送信"
        Me.cmdメール送信.Size = New System.Drawing.Size(107, 36)
        Me.cmdメール送信.TabIndex = 49
        Me.cmdメール送信.Text = "メール送信"
        Me.cmdメール送信.UseVisualStyleBackColor = True
        '
        'cmd印刷
        '
        Me.cmd印刷.Location = New System.Drawing.Point(666, 80)
        Me.cmd印刷.Name = "cmd印刷"
        Me.cmd印刷.Size = New System.Drawing.Size(90, 36)
        Me.cmd印刷.TabIndex = 47
        Me.cmd印刷.Text = "印刷"
        Me.cmd印刷.UseVisualStyleBackColor = True
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Location = New System.Drawing.Point(835, 80)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New System.Drawing.Size(90, 36)
        Me.cmd閉じる.TabIndex = 48
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.MintCream
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.件名)
        Me.Panel6.Controls.Add(Me.宛先)
        Me.Panel6.Controls.Add(Me.txtEmailAddress)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Location = New System.Drawing.Point(511, 245)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(422, 107)
        Me.Panel6.TabIndex = 57
        '
        '件名
        '
        Me.件名.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.件名.Location = New System.Drawing.Point(88, 67)
        Me.件名.Name = "件名"
        Me.件名.Size = New System.Drawing.Size(317, 22)
        Me.件名.TabIndex = 8
        '
        '宛先
        '
        Me.宛先.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.宛先.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.宛先.Location = New System.Drawing.Point(88, 13)
        Me.宛先.Name = "宛先"
        Me.宛先.Size = New System.Drawing.Size(233, 22)
        Me.宛先.TabIndex = 9
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEmailAddress.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtEmailAddress.Location = New System.Drawing.Point(88, 39)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(233, 22)
        Me.txtEmailAddress.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(51, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 12)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "宛先:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(17, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "宛先E-Mail:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(51, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "件名:"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Panel238)
        Me.Panel5.Controls.Add(Me.Panel239)
        Me.Panel5.Controls.Add(Me.メッセージ)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Location = New System.Drawing.Point(532, 421)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(401, 295)
        Me.Panel5.TabIndex = 56
        '
        'Panel238
        '
        Me.Panel238.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel238.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel238.Controls.Add(Me.Label26)
        Me.Panel238.Location = New System.Drawing.Point(8, 252)
        Me.Panel238.Name = "Panel238"
        Me.Panel238.Size = New System.Drawing.Size(371, 25)
        Me.Panel238.TabIndex = 237
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(12, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(348, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "記入、操作要領は、「F1」キー又は「ヘルプ」ボタンを押して下さい。"
        '
        'Panel239
        '
        Me.Panel239.BackColor = System.Drawing.Color.Black
        Me.Panel239.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel239.Location = New System.Drawing.Point(12, 257)
        Me.Panel239.Name = "Panel239"
        Me.Panel239.Size = New System.Drawing.Size(371, 25)
        Me.Panel239.TabIndex = 236
        '
        'メッセージ
        '
        Me.メッセージ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.メッセージ.Location = New System.Drawing.Point(21, 12)
        Me.メッセージ.Multiline = True
        Me.メッセージ.Name = "メッセージ"
        Me.メッセージ.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.メッセージ.Size = New System.Drawing.Size(358, 230)
        Me.メッセージ.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(100, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "「介護給付費請求書」情報（CSVファイル）送信"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.担当者)
        Me.Panel4.Controls.Add(Me.パスワード)
        Me.Panel4.Controls.Add(Me.ユーザー名)
        Me.Panel4.Controls.Add(Me.SMTPサーバー)
        Me.Panel4.Controls.Add(Me.送信日)
        Me.Panel4.Controls.Add(Me.送信元メールアドレス)
        Me.Panel4.Controls.Add(Me.送信元)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(35, 243)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(470, 169)
        Me.Panel4.TabIndex = 54
        '
        '担当者
        '
        Me.担当者.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.担当者.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.担当者.Location = New System.Drawing.Point(129, 140)
        Me.担当者.Name = "担当者"
        Me.担当者.Size = New System.Drawing.Size(104, 22)
        Me.担当者.TabIndex = 10
        '
        'パスワード
        '
        Me.パスワード.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パスワード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.パスワード.Location = New System.Drawing.Point(129, 110)
        Me.パスワード.Name = "パスワード"
        Me.パスワード.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.パスワード.Size = New System.Drawing.Size(128, 18)
        Me.パスワード.TabIndex = 10
        '
        'ユーザー名
        '
        Me.ユーザー名.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ユーザー名.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ユーザー名.Location = New System.Drawing.Point(348, 84)
        Me.ユーザー名.Name = "ユーザー名"
        Me.ユーザー名.PasswordChar = Global.Microsoft.VisualBasic.ChrW(65290)
        Me.ユーザー名.Size = New System.Drawing.Size(104, 18)
        Me.ユーザー名.TabIndex = 12
        '
        'SMTPサーバー
        '
        Me.SMTPサーバー.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SMTPサーバー.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.SMTPサーバー.Location = New System.Drawing.Point(129, 85)
        Me.SMTPサーバー.Name = "SMTPサーバー"
        Me.SMTPサーバー.PasswordChar = Global.Microsoft.VisualBasic.ChrW(65290)
        Me.SMTPサーバー.Size = New System.Drawing.Size(128, 18)
        Me.SMTPサーバー.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.SMTPサーバー, "SMTPサーバー名を入力してください")
        '
        '送信日
        '
        Me.送信日.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.送信日.Location = New System.Drawing.Point(129, 60)
        Me.送信日.Name = "送信日"
        Me.送信日.Size = New System.Drawing.Size(104, 22)
        Me.送信日.TabIndex = 11
        '
        '送信元メールアドレス
        '
        Me.送信元メールアドレス.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.送信元メールアドレス.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.送信元メールアドレス.Location = New System.Drawing.Point(129, 35)
        Me.送信元メールアドレス.Name = "送信元メールアドレス"
        Me.送信元メールアドレス.Size = New System.Drawing.Size(220, 22)
        Me.送信元メールアドレス.TabIndex = 14
        '
        '送信元
        '
        Me.送信元.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.送信元.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.送信元.Location = New System.Drawing.Point(129, 10)
        Me.送信元.Name = "送信元"
        Me.送信元.Size = New System.Drawing.Size(220, 22)
        Me.送信元.TabIndex = 13
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(69, 144)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "担当者:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(75, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 12)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "送信元:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(57, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "パスワード:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(272, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 13)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "ユーザー名:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(69, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "送信日:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(27, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "SMTPサバー名:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(33, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "送信元E-Mail:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdHelp
        '
        Me.cmdHelp.Location = New System.Drawing.Point(762, 80)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(72, 36)
        Me.cmdHelp.TabIndex = 48
        Me.cmdHelp.Text = "ヘルプ"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.TextBox5.Location = New System.Drawing.Point(129, 140)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(104, 22)
        Me.TextBox5.TabIndex = 10
        '
        'CSVファイル送信
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 727)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.btnあいさつ文)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdメール送信)
        Me.Controls.Add(Me.cmd印刷)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmd閉じる)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CSVファイル送信"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CSVファイル送信"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents btnあいさつ文 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnドキュメント As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt添付資料10 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt添付資料9 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt添付資料6 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt添付資料8 As System.Windows.Forms.TextBox
    Friend WithEvents txt添付資料3 As System.Windows.Forms.TextBox
    Friend WithEvents txt添付資料5 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt添付資料7 As System.Windows.Forms.TextBox
    Friend WithEvents txt添付資料2 As System.Windows.Forms.TextBox
    Friend WithEvents txt添付資料4 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt添付資料1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdメール送信 As System.Windows.Forms.Button
    Friend WithEvents cmd印刷 As System.Windows.Forms.Button
    Friend WithEvents cmd閉じる As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents 件名 As System.Windows.Forms.TextBox
    Friend WithEvents 宛先 As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents パスワード As System.Windows.Forms.TextBox
    Friend WithEvents SMTPサーバー As System.Windows.Forms.TextBox
    Friend WithEvents 送信日 As System.Windows.Forms.TextBox
    Friend WithEvents 送信元メールアドレス As System.Windows.Forms.TextBox
    Friend WithEvents 送信元 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents メッセージ As System.Windows.Forms.TextBox
    Friend WithEvents Panel238 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel239 As System.Windows.Forms.Panel
    Friend WithEvents 担当者 As System.Windows.Forms.TextBox
    Friend WithEvents ユーザー名 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox

End Class
