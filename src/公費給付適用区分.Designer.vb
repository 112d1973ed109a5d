<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 公費給付適用区分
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.整理番号 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.実施年月 = New System.Windows.Forms.TextBox()
        Me.opt公費適用区分1 = New System.Windows.Forms.RadioButton()
        Me.opt公費適用区分2 = New System.Windows.Forms.RadioButton()
        Me.btn保険優先公費一覧 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "整理番号"
        '
        '整理番号
        '
        Me.整理番号.Location = New System.Drawing.Point(96, 21)
        Me.整理番号.Name = "整理番号"
        Me.整理番号.ReadOnly = True
        Me.整理番号.Size = New System.Drawing.Size(60, 19)
        Me.整理番号.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "実施年月"
        '
        '実施年月
        '
        Me.実施年月.Location = New System.Drawing.Point(96, 51)
        Me.実施年月.Name = "実施年月"
        Me.実施年月.ReadOnly = True
        Me.実施年月.Size = New System.Drawing.Size(80, 19)
        Me.実施年月.TabIndex = 3
        '
        'opt公費適用区分1
        '
        Me.opt公費適用区分1.AutoSize = True
        Me.opt公費適用区分1.Checked = True
        Me.opt公費適用区分1.Location = New System.Drawing.Point(26, 90)
        Me.opt公費適用区分1.Name = "opt公費適用区分1"
        Me.opt公費適用区分1.Size = New System.Drawing.Size(200, 16)
        Me.opt公費適用区分1.TabIndex = 4
        Me.opt公費適用区分1.TabStop = True
        Me.opt公費適用区分1.Text = "併用（介護保険と公費）"
        Me.opt公費適用区分1.UseVisualStyleBackColor = True
        '
        'opt公費適用区分2
        '
        Me.opt公費適用区分2.AutoSize = True
        Me.opt公費適用区分2.Location = New System.Drawing.Point(26, 116)
        Me.opt公費適用区分2.Name = "opt公費適用区分2"
        Me.opt公費適用区分2.Size = New System.Drawing.Size(200, 16)
        Me.opt公費適用区分2.TabIndex = 5
        Me.opt公費適用区分2.Text = "単独（公費のみ）"
        Me.opt公費適用区分2.UseVisualStyleBackColor = True
        '
        'btn保険優先公費一覧
        '
        Me.btn保険優先公費一覧.Location = New System.Drawing.Point(26, 150)
        Me.btn保険優先公費一覧.Name = "btn保険優先公費一覧"
        Me.btn保険優先公費一覧.Size = New System.Drawing.Size(200, 32)
        Me.btn保険優先公費一覧.TabIndex = 6
        Me.btn保険優先公費一覧.Text = "保険優先公費一覧へ"
        Me.btn保険優先公費一覧.UseVisualStyleBackColor = True
        '
        '公費給付適用区分
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 204)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.整理番号)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.実施年月)
        Me.Controls.Add(Me.opt公費適用区分1)
        Me.Controls.Add(Me.opt公費適用区分2)
        Me.Controls.Add(Me.btn保険優先公費一覧)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "公費給付適用区分"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公費給付適用区分"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 整理番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 実施年月 As System.Windows.Forms.TextBox
    Friend WithEvents opt公費適用区分1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt公費適用区分2 As System.Windows.Forms.RadioButton
    Friend WithEvents btn保険優先公費一覧 As System.Windows.Forms.Button
End Class
