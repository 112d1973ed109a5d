Imports Microsoft.VisualBasic.PowerPacks

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 利用者登録
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lbl単位12 As System.Windows.Forms.Label
    Friend WithEvents lbl単位11 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lbl単位10 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lbl単位9 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給7 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each of the twelve amount boxes, 種類支給限度額1 to 12, has a label with the same suffix, lbl種類支給1
    ''' to 12. Keep the suffixes paired when adding or removing one. The declaration order here does
    ''' not set the display order.
    ''' </summary>
    Friend WithEvents 種類支給限度額7 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給5 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額6 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給12 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給11 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給4 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給10 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給3 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額12 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額11 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給9 As System.Windows.Forms.Label
    Friend WithEvents lbl種類支給2 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額10 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給8 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額9 As System.Windows.Forms.TextBox
    Friend WithEvents lbl種類支給1 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額2 As System.Windows.Forms.TextBox
    Friend WithEvents 種類支給限度額8 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents 種類支給限度額1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents btn郵便番号住所変換2 As System.Windows.Forms.Button
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>
    ''' This counter is declared at class level, so every method that uses it shares the one value.
    ''' A handler that loops on it and calls another method that also uses it will find the count
    ''' changed when the call returns.
    ''' </summary>
    Dim i As Integer

#Region "設定・メソッド＆ファンクション定義"
    ''' <summary>
    ''' Nothing until assigned, so indexing it beforehand throws NullReferenceException.
    ''' </summary>
    Dim weekday As String()
    Const COLUMN_MARGIN As Integer = 2
    Const ITEM_COUNT As Integer = 7   '計7項目
#End Region
End Class
