' The cover-letter dialog that CSVファイル送信.btnあいさつ文_Click opens (あいさつ文.ShowDialog), which no
' file held: a greeting to edit and a button that puts it at the head of the mail body.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class あいさつ文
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtあいさつ文 = New System.Windows.Forms.TextBox
        Me.cmd挿入 = New System.Windows.Forms.Button
        Me.cmd閉じる = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtあいさつ文
        '
        Me.txtあいさつ文.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtあいさつ文.Location = New System.Drawing.Point(12, 12)
        Me.txtあいさつ文.Multiline = True
        Me.txtあいさつ文.Name = "txtあいさつ文"
        Me.txtあいさつ文.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtあいさつ文.Size = New System.Drawing.Size(358, 120)
        Me.txtあいさつ文.TabIndex = 0
        Me.txtあいさつ文.Text = "いつも大変お世話になっております。"
        '
        'cmd挿入
        '
        Me.cmd挿入.Location = New System.Drawing.Point(190, 140)
        Me.cmd挿入.Name = "cmd挿入"
        Me.cmd挿入.Size = New System.Drawing.Size(100, 30)
        Me.cmd挿入.TabIndex = 1
        Me.cmd挿入.Text = "本文に挿入"
        Me.cmd挿入.UseVisualStyleBackColor = True
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Location = New System.Drawing.Point(296, 140)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New System.Drawing.Size(74, 30)
        Me.cmd閉じる.TabIndex = 2
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = True
        '
        'あいさつ文
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(382, 182)
        Me.Controls.Add(Me.txtあいさつ文)
        Me.Controls.Add(Me.cmd挿入)
        Me.Controls.Add(Me.cmd閉じる)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "あいさつ文"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "あいさつ文"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtあいさつ文 As System.Windows.Forms.TextBox
    Friend WithEvents cmd挿入 As System.Windows.Forms.Button
    Friend WithEvents cmd閉じる As System.Windows.Forms.Button
End Class
