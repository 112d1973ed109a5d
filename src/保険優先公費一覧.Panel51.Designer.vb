<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 保険優先公費一覧
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel158 As System.Windows.Forms.Panel
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel149 As System.Windows.Forms.Panel
    Friend WithEvents Panel140 As System.Windows.Forms.Panel
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Panel131 As System.Windows.Forms.Panel
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Panel113 As System.Windows.Forms.Panel
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Panel104 As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Panel86 As System.Windows.Forms.Panel
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel157 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel148 As System.Windows.Forms.Panel
    Friend WithEvents Panel139 As System.Windows.Forms.Panel
    Friend WithEvents Panel130 As System.Windows.Forms.Panel
    Friend WithEvents Panel112 As System.Windows.Forms.Panel
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents Panel94 As System.Windows.Forms.Panel
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnヘルプ opens help for this screen, and helpFileName holds the help file name as text.
    ''' </summary>
    Friend WithEvents btnヘルプ As System.Windows.Forms.Button
    Friend WithEvents btn戻る As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 公費給付BindingSource1 As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' TableAdapterManager saves changes for several tables in one call and orders inserts, updates
    ''' and deletes so rows that relate to each other are written in a valid sequence.
    ''' </summary>
    Friend WithEvents TableAdapterManager As VALLATO.介護給付費請求業務_H27FYTrialDataSetTableAdapters.TableAdapterManager
    Friend WithEvents Panel238 As System.Windows.Forms.Panel
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Panel239 As System.Windows.Forms.Panel

    Dim helpFileName As String

End Class
