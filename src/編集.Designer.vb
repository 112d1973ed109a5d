<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 編集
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(編集))
        Me.帳票一覧DataGridView = New System.Windows.Forms.DataGridView()
        Me.様式DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.名称DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.帳票一覧BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.介護給付費請求業務_H247FYDataSet = New VALLATO.介護給付費請求業務_H27FYTrialDataSet()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ｃｍｄNext = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.帳票一覧TableAdapter = New VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.帳票一覧TableAdapter()
        Me.帳票一覧BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.帳票一覧BindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        CType(Me.帳票一覧DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.帳票一覧BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.介護給付費請求業務_H247FYDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.帳票一覧BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.帳票一覧BindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        '帳票一覧DataGridView
        '
        Me.帳票一覧DataGridView.AutoGenerateColumns = False
        Me.帳票一覧DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.帳票一覧DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.様式DataGridViewTextBoxColumn, Me.名称DataGridViewTextBoxColumn})
        Me.帳票一覧DataGridView.DataSource = Me.帳票一覧BindingSource
        Me.帳票一覧DataGridView.Location = New System.Drawing.Point(34, 111)
        Me.帳票一覧DataGridView.Name = "帳票一覧DataGridView"
        Me.帳票一覧DataGridView.RowTemplate.Height = 21
        Me.帳票一覧DataGridView.Size = New System.Drawing.Size(460, 146)
        Me.帳票一覧DataGridView.TabIndex = 14
        '
        '様式DataGridViewTextBoxColumn
        '
        Me.様式DataGridViewTextBoxColumn.DataPropertyName = "様式"
        Me.様式DataGridViewTextBoxColumn.HeaderText = "様式"
        Me.様式DataGridViewTextBoxColumn.Name = "様式DataGridViewTextBoxColumn"
        '
        '名称DataGridViewTextBoxColumn
        '
        Me.名称DataGridViewTextBoxColumn.DataPropertyName = "名称"
        Me.名称DataGridViewTextBoxColumn.HeaderText = "名称"
        Me.名称DataGridViewTextBoxColumn.Name = "名称DataGridViewTextBoxColumn"
        '
        '帳票一覧BindingSource
        '
        Me.帳票一覧BindingSource.DataMember = "帳票一覧"
        Me.帳票一覧BindingSource.DataSource = Me.介護給付費請求業務_H247FYDataSet
        '
        '介護給付費請求業務_H247FYDataSet
        '
        Me.介護給付費請求業務_H247FYDataSet.DataSetName = "介護給付費請求業務_H27FYTrialDataSet"
        Me.介護給付費請求業務_H247FYDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmdPrevious
        '
        Me.cmdPrevious.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdPrevious.Location = New System.Drawing.Point(498, 115)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.Size = New System.Drawing.Size(29, 24)
        Me.cmdPrevious.TabIndex = 13
        Me.cmdPrevious.Text = "▲"
        Me.cmdPrevious.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Purple
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(97, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(341, 43)
        Me.Panel2.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(315, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "リストから印刷プレビューする帳票を選択してください。"
        '
        'ｃｍｄNext
        '
        Me.ｃｍｄNext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ｃｍｄNext.Location = New System.Drawing.Point(498, 138)
        Me.ｃｍｄNext.Name = "ｃｍｄNext"
        Me.ｃｍｄNext.Size = New System.Drawing.Size(29, 24)
        Me.ｃｍｄNext.TabIndex = 15
        Me.ｃｍｄNext.Text = "▼"
        Me.ｃｍｄNext.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(100, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(341, 43)
        Me.Panel1.TabIndex = 11
        '
        '帳票一覧TableAdapter
        '
        Me.帳票一覧TableAdapter.ClearBeforeFill = True
        '
        '帳票一覧BindingNavigator
        '
        Me.帳票一覧BindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.帳票一覧BindingNavigator.BindingSource = Me.帳票一覧BindingSource
        Me.帳票一覧BindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.帳票一覧BindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.帳票一覧BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.帳票一覧BindingNavigatorSaveItem})
        Me.帳票一覧BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.帳票一覧BindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.帳票一覧BindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.帳票一覧BindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.帳票一覧BindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.帳票一覧BindingNavigator.Name = "帳票一覧BindingNavigator"
        Me.帳票一覧BindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.帳票一覧BindingNavigator.Size = New System.Drawing.Size(560, 25)
        Me.帳票一覧BindingNavigator.TabIndex = 16
        Me.帳票一覧BindingNavigator.Text = "BindingNavigator1"
        Me.帳票一覧BindingNavigator.Visible = False
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新規追加"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(38, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "項目の総数"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "削除"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "最初に移動"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "前に戻る"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 25)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "現在の場所"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "次に移動"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "最後に移動"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        '帳票一覧BindingNavigatorSaveItem
        '
        Me.帳票一覧BindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.帳票一覧BindingNavigatorSaveItem.Image = CType(resources.GetObject("帳票一覧BindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.帳票一覧BindingNavigatorSaveItem.Name = "帳票一覧BindingNavigatorSaveItem"
        Me.帳票一覧BindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.帳票一覧BindingNavigatorSaveItem.Text = "データの保存"
        '
        '編集
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 294)
        Me.Controls.Add(Me.帳票一覧BindingNavigator)
        Me.Controls.Add(Me.帳票一覧DataGridView)
        Me.Controls.Add(Me.cmdPrevious)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ｃｍｄNext)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "編集"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "編集"
        CType(Me.帳票一覧DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.帳票一覧BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.介護給付費請求業務_H247FYDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.帳票一覧BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.帳票一覧BindingNavigator.ResumeLayout(False)
        Me.帳票一覧BindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 帳票一覧DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents cmdPrevious As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ｃｍｄNext As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 介護給付費請求業務_H247FYDataSet As VALLATO.介護給付費請求業務_H27FYTrialDataSet
    Friend WithEvents 帳票一覧BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 帳票一覧TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.帳票一覧TableAdapter
    Friend WithEvents 様式DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 名称DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 帳票一覧BindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 帳票一覧BindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
End Class
