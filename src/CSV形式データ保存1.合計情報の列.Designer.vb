<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CSV形式データ保存1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 合計情報保険緊急時施設療養費請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報保険特定診療費請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報保険特定入所者介護サービス費等請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費1サービス単位数DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費1請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費1利用者負担額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費1緊急時施設療養費請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費1特定診療費請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費1特定入所者介護サービス費等請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費2サービス単位数DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費2請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費2利用者負担額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費2緊急時施設療養費請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費2特定診療費請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費2特定入所者介護サービス費等請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費3サービス単位数DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費3請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費3利用者負担額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費3緊急時施設療養費請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費3特定診療費請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents 合計情報公費3特定入所者介護サービス費等請求額DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Panel238 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents Panel239 As Panel
    Friend WithEvents 介護予防日常生活支援総合事業請求書情報BindingSource As BindingSource
    Friend WithEvents 介護予防日常生活支援総合事業請求書情報TableAdapter As 介護給付費請求業務_H27FYTrialDataSetTableAdapters.介護予防日常生活支援総合事業請求書情報TableAdapter
    ''' <summary>
    ''' The TableAdapterManager's UpdateAll writes the changes for all of its adapters' tables in an
    ''' order that follows the DataSet's relations. Parent rows are inserted before their children
    ''' and deleted after them.
    ''' </summary>
    Friend WithEvents TableAdapterManager As 介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager

    Private SW As Boolean
    ''' <summary>
    ''' These equal the values of the same names in Excel's XlFileFormat enumeration, 56 and 43. A
    ''' SaveAs call given a different number writes a different workbook format, so keep both in
    ''' step with that enumeration.
    ''' </summary>
    Const xlExcel8 = 56
    Const xlExcel9795 = 43
    Private helpFileName As String
End Class
