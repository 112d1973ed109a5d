<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 支給限度基準額の保守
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
        Me.components = New System.ComponentModel.Container()
        Me.介護給付費請求業務_H27FYTrialDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.区分支給限度基準額BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.区分支給限度基準額TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.区分支給限度基準額TableAdapter()
        Me.区分支給限度基準額DataGridView = New System.Windows.Forms.DataGridView()
        Me.介護区分DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.区分支給限度基準額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.外部サービス利用型の限度額DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmd更新 = New System.Windows.Forms.Button()
        Me.cmd閉じる = New System.Windows.Forms.Button()
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.区分支給限度基準額BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.区分支給限度基準額DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '介護給付費請求業務_H27FYTrialDataSet
        '
        Me.介護給付費請求業務_H27FYTrialDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H27FYTrialDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '区分支給限度基準額BindingSource
        '
        Me.区分支給限度基準額BindingSource.DataMember = "区分支給限度基準額"
        Me.区分支給限度基準額BindingSource.DataSource = Me.介護給付費請求業務_H27FYTrialDataSet
        '
        '区分支給限度基準額TableAdapter
        '
        Me.区分支給限度基準額TableAdapter.ClearBeforeFill = True
        '
        '区分支給限度基準額DataGridView
        '
        Me.区分支給限度基準額DataGridView.AllowUserToAddRows = False
        Me.区分支給限度基準額DataGridView.AllowUserToDeleteRows = False
        Me.区分支給限度基準額DataGridView.AutoGenerateColumns = False
        Me.区分支給限度基準額DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.区分支給限度基準額DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.介護区分DataGridViewTextBoxColumn, Me.区分支給限度基準額DataGridViewTextBoxColumn, Me.外部サービス利用型の限度額DataGridViewTextBoxColumn})
        Me.区分支給限度基準額DataGridView.DataSource = Me.区分支給限度基準額BindingSource
        Me.区分支給限度基準額DataGridView.Location = New System.Drawing.Point(24, 24)
        Me.区分支給限度基準額DataGridView.Name = "区分支給限度基準額DataGridView"
        Me.区分支給限度基準額DataGridView.RowTemplate.Height = 21
        Me.区分支給限度基準額DataGridView.Size = New System.Drawing.Size(560, 220)
        Me.区分支給限度基準額DataGridView.TabIndex = 0
        '
        '介護区分DataGridViewTextBoxColumn
        '
        Me.介護区分DataGridViewTextBoxColumn.DataPropertyName = "介護区分"
        Me.介護区分DataGridViewTextBoxColumn.HeaderText = "介護区分"
        Me.介護区分DataGridViewTextBoxColumn.Name = "介護区分DataGridViewTextBoxColumn"
        Me.介護区分DataGridViewTextBoxColumn.ReadOnly = True
        Me.介護区分DataGridViewTextBoxColumn.Width = 120
        '
        '区分支給限度基準額DataGridViewTextBoxColumn
        '
        Me.区分支給限度基準額DataGridViewTextBoxColumn.DataPropertyName = "区分支給限度基準額"
        Me.区分支給限度基準額DataGridViewTextBoxColumn.HeaderText = "区分支給限度基準額"
        Me.区分支給限度基準額DataGridViewTextBoxColumn.Name = "区分支給限度基準額DataGridViewTextBoxColumn"
        Me.区分支給限度基準額DataGridViewTextBoxColumn.Width = 180
        '
        '外部サービス利用型の限度額DataGridViewTextBoxColumn
        '
        Me.外部サービス利用型の限度額DataGridViewTextBoxColumn.DataPropertyName = "外部サービス利用型の限度額"
        Me.外部サービス利用型の限度額DataGridViewTextBoxColumn.HeaderText = "外部サービス利用型の限度額"
        Me.外部サービス利用型の限度額DataGridViewTextBoxColumn.Name = "外部サービス利用型の限度額DataGridViewTextBoxColumn"
        Me.外部サービス利用型の限度額DataGridViewTextBoxColumn.Width = 200
        '
        'cmd更新
        '
        Me.cmd更新.Location = New System.Drawing.Point(344, 260)
        Me.cmd更新.Name = "cmd更新"
        Me.cmd更新.Size = New System.Drawing.Size(117, 40)
        Me.cmd更新.TabIndex = 1
        Me.cmd更新.Text = "更新"
        Me.cmd更新.UseVisualStyleBackColor = True
        '
        'cmd閉じる
        '
        Me.cmd閉じる.Location = New System.Drawing.Point(467, 260)
        Me.cmd閉じる.Name = "cmd閉じる"
        Me.cmd閉じる.Size = New System.Drawing.Size(117, 40)
        Me.cmd閉じる.TabIndex = 2
        Me.cmd閉じる.Text = "閉じる"
        Me.cmd閉じる.UseVisualStyleBackColor = True
        '
        '支給限度基準額の保守
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 320)
        Me.Controls.Add(Me.区分支給限度基準額DataGridView)
        Me.Controls.Add(Me.cmd更新)
        Me.Controls.Add(Me.cmd閉じる)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "支給限度基準額の保守"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "支給限度基準額の保守"
        CType(Me.介護給付費請求業務_H27FYTrialDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.区分支給限度基準額BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.区分支給限度基準額DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 介護給付費請求業務_H27FYTrialDataSet As VALLATO.介護給付費請求業務_H27FYTrialDataSet
    Friend WithEvents 区分支給限度基準額BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 区分支給限度基準額TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.区分支給限度基準額TableAdapter
    Friend WithEvents 区分支給限度基準額DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents 介護区分DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 区分支給限度基準額DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 外部サービス利用型の限度額DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmd更新 As System.Windows.Forms.Button
    Friend WithEvents cmd閉じる As System.Windows.Forms.Button
End Class
