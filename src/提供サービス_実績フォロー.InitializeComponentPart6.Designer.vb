Partial Class 提供サービス_実績フォロー
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Dim RESOURCES As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(提供サービス_実績フォロー))
        Me.cbo実施年月.Items.AddRange(New Object() {"H20.01", "H20.02", "H20.03", "H20.04", "H20.05", "H20.06", "H20.07", "H20.08", "H20.09", "H20.10", "H20.11", "H20.12", "H21.01", "H21.02", "H21.03", "H21.04", "H21.05", "H21.06", "H21.07", "H21.08", "H21.09", "H21.10", "H21.11", "H21.12", "H22.01", "H22.02", "H22.03", "H22.04", "H22.05", "H22.06", "H22.07", "H22.08", "H22.09", "H22.10", "H22.11", "H22.12", "H23.01", "H23.02", "H23.03", "H23.04", "H23.05", "H23.06", "H23.07", "H23.08", "H23.09", "H23.10", "H23.11", "H23.12", "H24.01", "H24.02", "H24.03", "H24.04", "H24.05", "H24.06", "H24.07", "H24.08", "H24.09", "H24.10", "H24.11", "H24.12", "H25.01", "H25.02", "H25.03", "H25.04", "H25.05", "H25.06", "H25.07", "H25.08", "H25.09", "H25.10", "H25.11", "H25.12", "H26.01", "H26.02", "H26.03", "H26.04", "H26.05", "H26.06", "H26.07", "H26.08", "H26.09", "H26.10", "H26.11", "H26.12", "H27.01", "H27.02", "H27.03", "H27.04", "H27.05", "H27.06", "H27.07", "H27.08", "H27.09", "H27.10", "H27.11", "H27.12", "H28.01", "H28.02", "H28.03", "H28.04", "H28.05", "H28.06", "H28.07", "H28.08", "H28.09", "H28.10", "H28.11", "H28.12", "H29.01", "H29.02", "H29.03", "H29.04", "H29.05", "H29.06", "H29.07", "H29.08", "H29.09", "H29.10", "H29.11", "H29.12", "H30.01", "H30.02", "H30.03", "H30.04", "H30.05", "H30.06", "H30.07", "H30.08", "H30.09", "H30.10", "H30.11", "H30.12", "H31.01", "H31.02", "H31.03", "H31.04", "H31.05", "H31.06", "H31.07", "H31.08", "H31.09", "H31.10", "H31.11", "H31.12", "H32.01", "H32.02", "H32.03", "H32.04", "H32.05", "H32.06", "H32.07", "H32.08", "H32.09", "H32.10", "H32.11", "H32.12", "H33.01", "H33.02", "H33.03", "H33.04", "H33.05", "H33.06", "H33.07", "H33.08", "H33.09", "H33.10", "H33.11", "H33.12", "H34.01", "H34.02", "H34.03", "H34.04", "H34.05", "H34.06", "H34.07", "H34.08", "H34.09", "H34.10", "H34.11", "H34.12", "H35.01", "H35.02", "H35.03", "H35.04", "H35.05", "H35.06", "H35.07", "H35.08", "H35.09", "H35.10", "H35.11", "H35.12", "H36.01", "H36.02", "H36.03", "H36.04", "H36.05", "H36.06", "H36.07", "H36.08", "H36.09", "H36.10", "H36.11", "H36.12", "H37.01", "H37.02", "H37.03", "H37.04", "H37.05", "H37.06", "H37.07", "H37.08", "H37.09", "H37.10", "H37.11", "H37.12", "H38.01", "H38.02", "H38.03", "H38.04", "H38.05", "H38.06", "H38.07", "H38.08", "H38.09", "H38.10", "H38.11", "H38.12", "H39.01", "H39.02", "H39.03", "H39.04", "H39.05", "H39.06", "H39.07", "H39.08", "H39.09", "H39.10", "H39.11", "H39.12"})
        Me.cbo実施年月.Location = New System.Drawing.Point(123, 76)
        Me.cbo実施年月.Name = "cbo実施年月"
        Me.cbo実施年月.Size = New System.Drawing.Size(70, 23)
        Me.cbo実施年月.TabIndex = 327
        '
        '氏名
        '
        Me.氏名.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "氏名", True))
        Me.氏名.Font = New System.Drawing.Font("HG正楷書体-PRO", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.氏名.Location = New System.Drawing.Point(262, 70)
        Me.氏名.Name = "氏名"
        Me.氏名.Size = New System.Drawing.Size(156, 28)
        Me.氏名.TabIndex = 324
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(206, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 323
        Me.Label4.Text = "氏名 ："
        '
        'よみ
        '
        Me.よみ.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "よみ", True))
        Me.よみ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.よみ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.よみ.Location = New System.Drawing.Point(262, 51)
        Me.よみ.Name = "よみ"
        Me.よみ.Size = New System.Drawing.Size(156, 20)
        Me.よみ.TabIndex = 325
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(214, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 320
        Me.Label3.Text = "よみ ："
        '
        'txt整理番号
        '
        Me.txt整理番号.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.共通項目BindingSource, "整理番号", True))
        Me.txt整理番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt整理番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt整理番号.Location = New System.Drawing.Point(123, 48)
        Me.txt整理番号.Name = "txt整理番号"
        Me.txt整理番号.Size = New System.Drawing.Size(36, 22)
        Me.txt整理番号.TabIndex = 326
        Me.txt整理番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(40, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 15)
        Me.Label1.TabIndex = 322
        Me.Label1.Text = "実施年月 ："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(41, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 321
        Me.Label2.Text = "整理番号 ："
        '
        '食事費用情報TableAdapter
        '
        Me.食事費用情報TableAdapter.ClearBeforeFill = True
        '
        '提供サービス_実績フォロー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 815)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel238)
        Me.Controls.Add(Me.Panel239)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tglすべて)
        Me.Controls.Add(Me.tglヤ)
        Me.Controls.Add(Me.tglマ)
        Me.Controls.Add(Me.tglハ)
        Me.Controls.Add(Me.tglナ)
        Me.Controls.Add(Me.tglタ)
        Me.Controls.Add(Me.tglサ)
        Me.Controls.Add(Me.tglカ)
        Me.Controls.Add(Me.tglア)
        Me.Controls.Add(Me.cbo実施年月)
        Me.Controls.Add(Me.氏名)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.よみ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt整理番号)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Icon = CType(RESOURCES.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "提供サービス_実績フォロー"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "提供サービス_実績フォロー"
        CType(Me.介護給付費単位数サービスコードBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.サービス提供事業者BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.共通項目BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.請求書BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第六BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第二BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第七BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第四BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第三BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第五BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第十BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第九BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.様式第八BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護記録マスタBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護記録サブBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.サービス提供票BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel238.ResumeLayout(False)
        Me.Panel238.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.pnl地域密着型.ResumeLayout(False)
        Me.pnl介護予防.ResumeLayout(False)
        Me.pnl介護給付.ResumeLayout(False)
        Me.pnl日常生活支援総合事業.ResumeLayout(False)
        Me.pnl食事費用.ResumeLayout(False)
        Me.pnl食事費用.PerformLayout()
        CType(Me.食事費用情報BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.NumericUpDown個別一括, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown実績, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown計画, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
