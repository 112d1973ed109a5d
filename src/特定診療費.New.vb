' Declares the fields of a Windows Forms window as a Partial class, so its event handlers and
' layout code can sit in other parts of the same class. The constructor calls InitializeComponent.
' Every control field below stays Nothing until something assigns it, so any code that touches a
' control must run after that call. The fields hold a typed data set, a TableAdapterManager, and
' table adapters paired with BindingSource objects for several tables. They also hold a grid with
' a BindingNavigator and five numbered sets of entry text boxes with two totals. Dispose frees the
' components container before handing off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 特定診療費
    Inherits System.Windows.Forms.Form

    Dim SW As Boolean
    ''' <summary>
    ''' Holds an absolute path to a compiled HTML help (.chm) file. Because the path is fixed in
    ''' code, the help only resolves when the file sits at exactly that location on the machine
    ''' running the program.
    ''' </summary>
    Private helpFileName As String = "C:\介護給付費請求業務体験版\「介護給付費請求業務」ヘルプ.chm"

    ''' <summary>
    ''' InitializeComponent must run first in the constructor, because WithEvents handlers and data
    ''' bindings cannot attach to controls that are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees that MyBase.Dispose still runs if disposing the components
        ' container throws, so the form's window handle and child controls are released either
        ' way.
        Try
            ' The disposing check restricts cleanup of managed components to an explicit Dispose
            ' call; when disposing is False, other managed objects may already be gone. components
            ' can be Nothing if no component needing the container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form releases its handle and disposes the controls in its Controls
            ' collection, so the control fields below need no separate cleanup here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes any Handles clause on these fields follow the field. Assigning a new
    ''' control unhooks the handlers from the old one and hooks them to the new one, and setting a
    ''' field to Nothing detaches its handlers.
    ''' </summary>
    Friend WithEvents cmdヘルプ As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents 特定診療費DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdPrevious As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmd戻る As System.Windows.Forms.Button
    ''' <summary>
    ''' Declaration order carries no meaning in VB, which is why these text boxes appear out of
    ''' sequence (公費分単位数2 sits among the 5s). Only the names group each numbered set of 1 to 5.
    ''' </summary>
    Friend WithEvents 摘要5 As System.Windows.Forms.TextBox
    Friend WithEvents 摘要4 As System.Windows.Forms.TextBox
    Friend WithEvents 摘要3 As System.Windows.Forms.TextBox
    Friend WithEvents 内容5 As System.Windows.Forms.TextBox
    Friend WithEvents 公費分単位数2 As System.Windows.Forms.TextBox
    Friend WithEvents 摘要2 As System.Windows.Forms.TextBox
    Friend WithEvents 内容4 As System.Windows.Forms.TextBox
    Friend WithEvents 摘要1 As System.Windows.Forms.TextBox
    Friend WithEvents 内容3 As System.Windows.Forms.TextBox
    Friend WithEvents 内容2 As System.Windows.Forms.TextBox
    Friend WithEvents 内容1 As System.Windows.Forms.TextBox
    Friend WithEvents 整理番号 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents 単位数5 As System.Windows.Forms.TextBox
    Friend WithEvents 単位数4 As System.Windows.Forms.TextBox
    Friend WithEvents 単位数3 As System.Windows.Forms.TextBox
    Friend WithEvents 単位数2 As System.Windows.Forms.TextBox
    Friend WithEvents 単位数1 As System.Windows.Forms.TextBox
    Friend WithEvents 回数5 As System.Windows.Forms.TextBox
    Friend WithEvents 回数4 As System.Windows.Forms.TextBox
    Friend WithEvents 回数3 As System.Windows.Forms.TextBox
    Friend WithEvents 回数2 As System.Windows.Forms.TextBox
    Friend WithEvents 回数1 As System.Windows.Forms.TextBox
    Friend WithEvents 保険分単位数5 As System.Windows.Forms.TextBox
    Friend WithEvents 保険分単位数4 As System.Windows.Forms.TextBox
    Friend WithEvents 保険分単位数3 As System.Windows.Forms.TextBox
    Friend WithEvents 保険分単位数2 As System.Windows.Forms.TextBox
    Friend WithEvents 保険分単位数1 As System.Windows.Forms.TextBox
    Friend WithEvents 公費回数5 As System.Windows.Forms.TextBox
    Friend WithEvents 公費回数4 As System.Windows.Forms.TextBox
    Friend WithEvents 公費回数3 As System.Windows.Forms.TextBox
    Friend WithEvents 公費回数2 As System.Windows.Forms.TextBox
    Friend WithEvents 公費回数1 As System.Windows.Forms.TextBox
    Friend WithEvents 公費分単位数5 As System.Windows.Forms.TextBox
    Friend WithEvents 公費分単位数4 As System.Windows.Forms.TextBox
    Friend WithEvents 公費分単位数3 As System.Windows.Forms.TextBox
    Friend WithEvents 公費分単位数1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' The two total boxes sit beside the numbered sets 1 to 5 of 保険分単位数 and 公費分単位数. Anything that
    ''' fills them must be kept in step with those ten boxes.
    ''' </summary>
    Friend WithEvents 公費分単位数合計 As System.Windows.Forms.TextBox
    Friend WithEvents 保険分単位数合計 As System.Windows.Forms.TextBox
    Friend WithEvents 識別番号5 As System.Windows.Forms.TextBox
    Friend WithEvents 識別番号4 As System.Windows.Forms.TextBox
    Friend WithEvents 識別番号3 As System.Windows.Forms.TextBox
    Friend WithEvents 識別番号2 As System.Windows.Forms.TextBox
    Friend WithEvents 識別番号1 As System.Windows.Forms.TextBox
    Friend WithEvents txt傷病名 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' ShapeContainer and LineShape come from the Visual Basic Power Packs library, so the project
    ''' must reference that assembly. A LineShape only draws when it is placed inside a
    ''' ShapeContainer.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape17 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape16 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape15 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The adapter types below live in the matching …TableAdapters namespace under the root
    ''' namespace VALLATO, which is how Visual Studio names the adapters of a typed data set.
    ''' </summary>
    Friend WithEvents 介護給付費請求業務_H27FYTrialDataSet As 介護給付費請求業務_H27FYTrialDataSet
    ''' <summary>
    ''' The navigator's standard items (add, delete, first, previous, position, count, next, last)
    ''' act on whichever BindingSource is assigned to the navigator.
    ''' </summary>
    Friend WithEvents 特定診療費BindingNavigator As System.Windows.Forms.BindingNavigator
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
    ''' <summary>
    ''' The save button is an extra item added to the standard navigator set; it does nothing until
    ''' a Click handler is attached to it.
    ''' </summary>
    Friend WithEvents 特定診療費BindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Each BindingSource tracks a current position over its data. Controls bound to the same
    ''' BindingSource move together when that position changes.
    ''' </summary>
    Friend WithEvents 様式第十BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 様式第十TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第十TableAdapter
    ''' <summary>
    ''' A TableAdapterManager groups several table adapters so that their inserts, updates and
    ''' deletes can be sent to the database in one coordinated pass.
    ''' </summary>
    Friend WithEvents TableAdapterManager As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager
    Friend WithEvents 様式第五TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.様式第五TableAdapter
    Friend WithEvents 様式第五BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 介護記録マスタTableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護記録マスタTableAdapter
    Friend WithEvents 介護記録マスタBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' A HelpProvider attaches help text or a help file topic to individual controls, shown when
    ''' the user presses F1 on a control.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents 特定診療費BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 特定診療費TableAdapter As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.特定診療費TableAdapter
    ''' <summary>
    ''' The grid is defined with four explicit text columns, one each for 識別番号, 特定診療費の内容, 単位数 and
    ''' 算定単位.
    ''' </summary>
    Friend WithEvents 識別番号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 特定診療費の内容DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 単位数DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 算定単位DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn入力 As System.Windows.Forms.Button
    Friend WithEvents Panel238 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel239 As System.Windows.Forms.Panel
End Class
