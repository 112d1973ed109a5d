<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginSeikyu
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
        Me.cmd利用者登録 = New System.Windows.Forms.Button()
        Me.cmd帳票抽出 = New System.Windows.Forms.Button()
        Me.cmd介護保険制度改訂に伴う保守 = New System.Windows.Forms.Button()
        Me.cmd終了 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmd利用者登録
        '
        Me.cmd利用者登録.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd利用者登録.Location = New System.Drawing.Point(40, 30)
        Me.cmd利用者登録.Name = "cmd利用者登録"
        Me.cmd利用者登録.Size = New System.Drawing.Size(250, 64)
        Me.cmd利用者登録.TabIndex = 0
        Me.cmd利用者登録.Text = "利用者登録"
        Me.cmd利用者登録.UseVisualStyleBackColor = True
        '
        'cmd帳票抽出
        '
        Me.cmd帳票抽出.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd帳票抽出.Location = New System.Drawing.Point(40, 110)
        Me.cmd帳票抽出.Name = "cmd帳票抽出"
        Me.cmd帳票抽出.Size = New System.Drawing.Size(250, 64)
        Me.cmd帳票抽出.TabIndex = 1
        Me.cmd帳票抽出.Text = "帳票抽出"
        Me.cmd帳票抽出.UseVisualStyleBackColor = True
        '
        'cmd介護保険制度改訂に伴う保守
        '
        Me.cmd介護保険制度改訂に伴う保守.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd介護保険制度改訂に伴う保守.Location = New System.Drawing.Point(40, 190)
        Me.cmd介護保険制度改訂に伴う保守.Name = "cmd介護保険制度改訂に伴う保守"
        Me.cmd介護保険制度改訂に伴う保守.Size = New System.Drawing.Size(250, 64)
        Me.cmd介護保険制度改訂に伴う保守.TabIndex = 2
        Me.cmd介護保険制度改訂に伴う保守.Text = "介護保険制度改訂に伴う保守"
        Me.cmd介護保険制度改訂に伴う保守.UseVisualStyleBackColor = True
        '
        'cmd終了
        '
        Me.cmd終了.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmd終了.Location = New System.Drawing.Point(40, 270)
        Me.cmd終了.Name = "cmd終了"
        Me.cmd終了.Size = New System.Drawing.Size(250, 64)
        Me.cmd終了.TabIndex = 3
        Me.cmd終了.Text = "終了"
        Me.cmd終了.UseVisualStyleBackColor = True
        '
        'LoginSeikyu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 364)
        Me.Controls.Add(Me.cmd利用者登録)
        Me.Controls.Add(Me.cmd帳票抽出)
        Me.Controls.Add(Me.cmd介護保険制度改訂に伴う保守)
        Me.Controls.Add(Me.cmd終了)
        Me.Name = "LoginSeikyu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "メインメニュー"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmd利用者登録 As System.Windows.Forms.Button
    Friend WithEvents cmd帳票抽出 As System.Windows.Forms.Button
    Friend WithEvents cmd介護保険制度改訂に伴う保守 As System.Windows.Forms.Button
    Friend WithEvents cmd終了 As System.Windows.Forms.Button
End Class
