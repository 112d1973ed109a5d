<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 種類支給限度基準額
    Inherits System.Windows.Forms.Form

    ' Declarations of the controls that InitializeComponent (_________.2.designer.vb) creates.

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

    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額7 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額6 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額5 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額4 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額3 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額2 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額8 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel238 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel239 As System.Windows.Forms.Panel
    Friend WithEvents cmd入力更新 As System.Windows.Forms.Button
    Friend WithEvents cmdヘルプ As System.Windows.Forms.Button
    Friend WithEvents cmd戻る As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents 介護給付費請求業務_H27FYTrialDataSet As VALLATO.介護給付費請求業務_H27FYTrialDataSet
    Friend WithEvents 種類支給限度基準額BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 種類支給限度基準額TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.種類支給限度基準額TableAdapter
    Friend WithEvents TableAdapterManager As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager
    Friend WithEvents 種類支給限度基準額BindingNavigator As System.Windows.Forms.BindingNavigator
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
    Friend WithEvents 種類支給限度基準額BindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton

End Class
