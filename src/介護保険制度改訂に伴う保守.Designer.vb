<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 介護保険制度改訂に伴う保守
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(介護保険制度改訂に伴う保守))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmd種類支給限度基準額のの保守 = New System.Windows.Forms.Button()
        Me.cmd級地区分単価の保守 = New System.Windows.Forms.Button()
        Me.cmdメインメニュへ戻る = New System.Windows.Forms.Button()
        Me.cmd支給限度基準額の保守 = New System.Windows.Forms.Button()
        Me.cmd介護報酬単価の保守 = New System.Windows.Forms.Button()
        Me.cmdサービス提供事業者 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cmd種類支給限度基準額のの保守)
        Me.Panel1.Controls.Add(Me.cmd級地区分単価の保守)
        Me.Panel1.Controls.Add(Me.cmdメインメニュへ戻る)
        Me.Panel1.Controls.Add(Me.cmd支給限度基準額の保守)
        Me.Panel1.Controls.Add(Me.cmd介護報酬単価の保守)
        Me.Panel1.Controls.Add(Me.cmdサービス提供事業者)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(116, 134)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(711, 462)
        Me.Panel1.TabIndex = 3
        '
        'cmd種類支給限度基準額のの保守
        '
        Me.cmd種類支給限度基準額のの保守.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd種類支給限度基準額のの保守.Location = New System.Drawing.Point(394, 73)
        Me.cmd種類支給限度基準額のの保守.Name = "cmd種類支給限度基準額のの保守"
        Me.cmd種類支給限度基準額のの保守.Size = New System.Drawing.Size(250, 64)
        Me.cmd種類支給限度基準額のの保守.TabIndex = 9
        Me.cmd種類支給限度基準額のの保守.Text = "種類支給限度基準額の設定"
        Me.cmd種類支給限度基準額のの保守.UseVisualStyleBackColor = True
        '
        'cmd級地区分単価の保守
        '
        Me.cmd級地区分単価の保守.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd級地区分単価の保守.Location = New System.Drawing.Point(394, 208)
        Me.cmd級地区分単価の保守.Name = "cmd級地区分単価の保守"
        Me.cmd級地区分単価の保守.Size = New System.Drawing.Size(250, 64)
        Me.cmd級地区分単価の保守.TabIndex = 9
        Me.cmd級地区分単価の保守.Text = "地域区分単価の保守"
        Me.cmd級地区分単価の保守.UseVisualStyleBackColor = True
        '
        'cmdメインメニュへ戻る
        '
        Me.cmdメインメニュへ戻る.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdメインメニュへ戻る.Location = New System.Drawing.Point(394, 333)
        Me.cmdメインメニュへ戻る.Name = "cmdメインメニュへ戻る"
        Me.cmdメインメニュへ戻る.Size = New System.Drawing.Size(250, 64)
        Me.cmdメインメニュへ戻る.TabIndex = 9
        Me.cmdメインメニュへ戻る.Text = "メインメニューへ戻る"
        Me.cmdメインメニュへ戻る.UseVisualStyleBackColor = True
        '
        'cmd支給限度基準額の保守
        '
        Me.cmd支給限度基準額の保守.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd支給限度基準額の保守.Location = New System.Drawing.Point(91, 333)
        Me.cmd支給限度基準額の保守.Name = "cmd支給限度基準額の保守"
        Me.cmd支給限度基準額の保守.Size = New System.Drawing.Size(250, 64)
        Me.cmd支給限度基準額の保守.TabIndex = 9
        Me.cmd支給限度基準額の保守.Text = "支給限度基準額の保守"
        Me.cmd支給限度基準額の保守.UseVisualStyleBackColor = True
        '
        'cmd介護報酬単価の保守
        '
        Me.cmd介護報酬単価の保守.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd介護報酬単価の保守.Location = New System.Drawing.Point(91, 208)
        Me.cmd介護報酬単価の保守.Name = "cmd介護報酬単価の保守"
        Me.cmd介護報酬単価の保守.Size = New System.Drawing.Size(250, 64)
        Me.cmd介護報酬単価の保守.TabIndex = 9
        Me.cmd介護報酬単価の保守.Text = "介護報酬単価の保守"
        Me.cmd介護報酬単価の保守.UseVisualStyleBackColor = True
        '
        'cmdサービス提供事業者
        '
        Me.cmdサービス提供事業者.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdサービス提供事業者.Location = New System.Drawing.Point(90, 73)
        Me.cmdサービス提供事業者.Name = "cmdサービス提供事業者"
        Me.cmdサービス提供事業者.Size = New System.Drawing.Size(250, 64)
        Me.cmdサービス提供事業者.TabIndex = 9
        Me.cmdサービス提供事業者.Text = "サービス提供事業者"
        Me.cmdサービス提供事業者.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(103, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(234, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "介護保険制度改訂に伴う基本データの保守"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(710, 457)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        '介護保険制度改訂に伴う保守
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(943, 650)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "介護保険制度改訂に伴う保守"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "介護保険制度改定に伴う保守"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmd種類支給限度基準額のの保守 As System.Windows.Forms.Button
    Friend WithEvents cmd級地区分単価の保守 As System.Windows.Forms.Button
    Friend WithEvents cmdメインメニュへ戻る As System.Windows.Forms.Button
    Friend WithEvents cmd支給限度基準額の保守 As System.Windows.Forms.Button
    Friend WithEvents cmd介護報酬単価の保守 As System.Windows.Forms.Button
    Friend WithEvents cmdサービス提供事業者 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
