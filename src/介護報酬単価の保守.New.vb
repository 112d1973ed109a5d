' Designer-side part of a Windows Forms form that declares its controls, its data components and
' two private fields. The constructor calls InitializeComponent and does nothing else. Dispose
' releases the designer's component container before handing off to the base form. The fields
' cover a data grid with its typed dataset, binding source and table adapter, plus combo boxes,
' text boxes, radio buttons, buttons and a help provider. A Boolean flag and a fixed path to a
' compiled HTML help file are kept for the rest of the class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 介護報酬単価の保守
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent is the only call, so any other setup must follow it, once the controls
    ''' it assigns exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is left alone and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on these fields lets methods of this class handle the controls' events through
    ''' Handles clauses. Reassigning a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents 算定項目DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合成単位数DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 算定単位DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents サービス種類DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents cbo適用時期 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel238 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel239 As System.Windows.Forms.Panel
    Friend WithEvents cmd新規 As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents cmd更新追加 As System.Windows.Forms.Button
    Friend WithEvents cmd戻る As System.Windows.Forms.Button
    Friend WithEvents cmd削除 As System.Windows.Forms.Button
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboサービス種類 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txサービス内容 As System.Windows.Forms.TextBox
    Friend WithEvents txt算定項目 As System.Windows.Forms.TextBox
    Friend WithEvents txt介護報酬単価 As System.Windows.Forms.TextBox
    Friend WithEvents txt算定単位 As System.Windows.Forms.TextBox
    Friend WithEvents txtサービスコード As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The grid, dataset, binding source and table adapter are declared together. The adapter fills
    ''' the dataset table and the binding source feeds the grid.
    ''' </summary>
    Friend WithEvents 介護給付費単位数サービスコードDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents 介護給付費単位数等サービスコード_H27FYRevDataSet As VALLATO.介護給付費単位数等サービスコード_H27FYRevDataSet
    Friend WithEvents 訪問介護BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 訪問介護TableAdapter As VALLATO.介護給付費単位数等サービスコード_H27FYRevDataSetTableAdapters.訪問介護TableAdapter
    Friend WithEvents サービスコードDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents サービス内容略称DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 介護の種類DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdb日常生活支援総合事業 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb地域密着型 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb介護給付 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb予防給付 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Boolean fields start as False, so the flag reads False until code in the class sets it.
    ''' </summary>
    Private SW As Boolean

    ''' <summary>
    ''' The help file is looked up only at this absolute path, so help opens only when the file
    ''' exists there.
    ''' </summary>
    Private helpFileName As String = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"

End Class
