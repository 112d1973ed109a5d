' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 事業者登録 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Signature for handlers that receive a 事業者登録RowChangeEvent. The sender is typed Object, so
    ''' any raiser fits, and e carries both the affected row and the DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 事業者登録RowChangeEventHandler(ByVal sender As Object, ByVal e As 事業者登録RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 事業者登録RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row this event refers to. It is set only in the constructor and returned unchanged
        ''' by Row, so every handler sees the same object reference.
        ''' </summary>
        Private eventRow As 事業者登録Row
        
        ''' <summary>
        ''' What happened to the row, as a DataRowAction value such as Add, Change or Delete. It is
        ''' fixed at construction and exposed through Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Captures the row and the action once, with no validation. A row passed as Nothing is
        ''' stored as is, and Row later returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 事業者登録Row, ByVal action As Global.System.Data.DataRowAction)
            ' Runs the EventArgs base constructor before either field is filled.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' ReadOnly, so a handler cannot swap the row on this argument object. It can still change
        ''' the row through that row's own members.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 事業者登録Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' ReadOnly view of the action passed to the constructor. With no setter, every handler
        ''' reads the same DataRowAction value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 事業者登録DataTable
        
        ''' <summary>
        ''' This is the first of the table's private DataColumn fields. Each field is paired with a
        ''' ReadOnly property that has the same name plus Column, and this one backs 整理番号Column.
        ''' </summary>
        Private column整理番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 居宅サービス事業者Column then returns Nothing as well.
        ''' </summary>
        Private column居宅サービス事業者 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 居宅サービス事業所番号Column, which returns this same instance rather than a copy.
        ''' </summary>
        Private column居宅サービス事業所番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece of 事業者登録DataTable can assign this directly. Outside code only reads
        ''' it.
        ''' </summary>
        Private column代表者名 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. Outside this partial class it is reachable only through 郵便番号Column.
        ''' </summary>
        Private column郵便番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 所在地Column then yields Nothing too.
        ''' </summary>
        Private column所在地 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 連絡先Column, which hands out this instance, not a copy.
        ''' </summary>
        Private column連絡先 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces of the class may set it, while callers elsewhere only read it via
        ''' FAXColumn.
        ''' </summary>
        Private columnFAX As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. Code outside the class reaches it only through 級地区分Column.
        ''' </summary>
        Private column級地区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and サービス識別Column then returns Nothing.
        ''' </summary>
        Private columnサービス識別 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 法人等種別Column, which returns this same reference.
        ''' </summary>
        Private column法人等種別 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the first of several 割引率 columns. Each one is a separate DataColumn with its own
        ''' field.
        ''' </summary>
        Private column訪問介護割引率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Separate from 訪問入浴介護 and 訪問入浴介護単価, and read only via 訪問入浴割引率Column.
        ''' </summary>
        Private column訪問入浴割引率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 通所介護割引率Column then returns Nothing as well.
        ''' </summary>
        Private column通所介護割引率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所生活割引率Column, which returns this instance.
        ''' </summary>
        Private column短期入所生活割引率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece of the class can assign it. Others read it through 痴呆対応型割引率Column.
        ''' </summary>
        Private column痴呆対応型割引率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. Outside the class it is reachable only via 特定施設割引率Column.
        ''' </summary>
        Private column特定施設割引率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護老人福祉施設割引率Column then yields Nothing.
        ''' </summary>
        Private column介護老人福祉施設割引率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 基準該当事業所の介護報酬Column, which returns the same reference.
        ''' </summary>
        Private column基準該当事業所の介護報酬 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the first of the 単価 columns. Each is its own DataColumn, distinct from the
        ''' same-named service column without 単価.
        ''' </summary>
        Private column居宅療養管理指導単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 福祉用具貸与単価Column then returns Nothing.
        ''' </summary>
        Private column福祉用具貸与単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 居宅介護支援単価Column. It is a different column object from column居宅介護支援.
        ''' </summary>
        Private column居宅介護支援単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece of 事業者登録DataTable can set this. Outside code reads it via
        ''' 訪問看護単価Column.
        ''' </summary>
        Private column訪問看護単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 訪問リハビリ単価Column.
        ''' </summary>
        Private column訪問リハビリ単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 通所リハビリ単価Column then returns Nothing as well.
        ''' </summary>
        Private column通所リハビリ単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所生活介護単価Column. That property returns this exact instance.
        ''' </summary>
        Private column短期入所生活介護単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may assign it. Callers elsewhere only read it via 短期入所療養単価Column.
        ''' </summary>
        Private column短期入所療養単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed read-only through 介護福祉施設単価Column.
        ''' </summary>
        Private column介護福祉施設単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護保険施設単価Column then yields Nothing.
        ''' </summary>
        Private column介護保険施設単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護療養施設単価Column, which returns this same reference.
        ''' </summary>
        Private column介護療養施設単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from column訪問介護 and column訪問介護割引率, even though the names share a
        ''' prefix.
        ''' </summary>
        Private column訪問介護単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. Outside the class it is reachable only via 訪問入浴介護単価Column.
        ''' </summary>
        Private column訪問入浴介護単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 通所介護単価Column then returns Nothing.
        ''' </summary>
        Private column通所介護単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 痴呆対応型共同生活介護単価Column. It is distinct from the 認知症対応型 columns.
        ''' </summary>
        Private column痴呆対応型共同生活介護単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can set it. Outside code reads it through 特定施設入所者生活介護単価Column.
        ''' </summary>
        Private column特定施設入所者生活介護単価 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through サービス提供年月Column.
        ''' </summary>
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 表示Column then returns Nothing as well.
        ''' </summary>
        Private column表示 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A column object distinct from both column訪問介護単価 and column訪問介護割引率. It backs 訪問介護Column.
        ''' </summary>
        Private column訪問介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece of the class can assign it. Others read it via 訪問入浴介護Column.
        ''' </summary>
        Private column訪問入浴介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 訪問看護Column.
        ''' </summary>
        Private column訪問看護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 訪問リハビリテーションColumn then yields Nothing.
        ''' </summary>
        Private column訪問リハビリテーション As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 通所介護Column, which returns this same instance.
        ''' </summary>
        Private column通所介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 通所リハビリテーションColumn.
        ''' </summary>
        Private column通所リハビリテーション As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 福祉用具貸与Column.
        ''' </summary>
        Private column福祉用具貸与 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 短期入所生活介護Column then returns Nothing.
        ''' </summary>
        Private column短期入所生活介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所療養介護_保健Column. The underscore is part of the member name as it
        ''' stands.
        ''' </summary>
        Private column短期入所療養介護_保健 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 短期入所療養介護_医療施設等Column.
        ''' </summary>
        Private column短期入所療養介護_医療施設等 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 介護予防短期入所生活介護Column.
        ''' </summary>
        Private column介護予防短期入所生活介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防短期入所療養介護_保健Column then yields Nothing.
        ''' </summary>
        Private column介護予防短期入所療養介護_保健 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防短期入所療養介護_医療施設等Column, which returns this same reference.
        ''' </summary>
        Private column介護予防短期入所療養介護_医療施設等 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 居宅療養管理指導Column.
        ''' </summary>
        Private column居宅療養管理指導 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from the 痴呆対応型 ones. It is read only through 認知症対応型共同生活介護Column.
        ''' </summary>
        Private column認知症対応型共同生活介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 特定施設入居者生活介護Column then returns Nothing.
        ''' </summary>
        Private column特定施設入居者生活介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防居宅療養管理指導Column, which hands out this instance.
        ''' </summary>
        Private column介護予防居宅療養管理指導 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece of the class can assign it. Others read it via 介護予防特定施設入居者生活介護Column.
        ''' </summary>
        Private column介護予防特定施設入居者生活介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 地域密着型特定施設入居者生活介護Column.
        ''' </summary>
        Private column地域密着型特定施設入居者生活介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防認知症対応型共同生活介護Column then yields Nothing.
        ''' </summary>
        Private column介護予防認知症対応型共同生活介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 認知症対応型共同生活介護_短期利用型Column. It is distinct from the column without the
        ''' _短期利用型 suffix.
        ''' </summary>
        Private column認知症対応型共同生活介護_短期利用型 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via
        ''' 介護予防認知症対応型共同生活介護_短期利用型Column.
        ''' </summary>
        Private column介護予防認知症対応型共同生活介護_短期利用型 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 特定福祉用具販売Column.
        ''' </summary>
        Private column特定福祉用具販売 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 住宅改修Column then returns Nothing.
        ''' </summary>
        Private column住宅改修 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 居宅介護支援Column. It is a different object from column居宅介護支援単価.
        ''' </summary>
        Private column居宅介護支援 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 特定介護予防福祉用具販売Column.
        ''' </summary>
        Private column特定介護予防福祉用具販売 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 介護予防住宅改修Column.
        ''' </summary>
        Private column介護予防住宅改修 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防支援Column then yields Nothing.
        ''' </summary>
        Private column介護予防支援 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護老人福祉施設サービスColumn, which returns this same reference.
        ''' </summary>
        Private column介護老人福祉施設サービス As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 介護老人保健施設サービスColumn.
        ''' </summary>
        Private column介護老人保健施設サービス As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 介護療養型医療施設サービスColumn.
        ''' </summary>
        Private column介護療養型医療施設サービス As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 地域密着型介護老人福祉施設Column then returns Nothing.
        ''' </summary>
        Private column地域密着型介護老人福祉施設 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 特定入所者介護サービス等Column, which hands out this instance.
        ''' </summary>
        Private column特定入所者介護サービス等 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece of the class can assign it. Others read it via 介護予防訪問介護Column.
        ''' </summary>
        Private column介護予防訪問介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 介護予防訪問入浴介護Column.
        ''' </summary>
        Private column介護予防訪問入浴介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防訪問看護Column then yields Nothing.
        ''' </summary>
        Private column介護予防訪問看護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防訪問リハビリテーションColumn, which returns this same reference.
        ''' </summary>
        Private column介護予防訪問リハビリテーション As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 介護予防通所介護Column.
        ''' </summary>
        Private column介護予防通所介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 介護予防通所リハビリテーションColumn.
        ''' </summary>
        Private column介護予防通所リハビリテーション As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防福祉用具貸与Column then returns Nothing.
        ''' </summary>
        Private column介護予防福祉用具貸与 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 夜間対応型訪問介護Column, which hands out this instance.
        ''' </summary>
        Private column夜間対応型訪問介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 認知症対応型通所介護Column.
        ''' </summary>
        Private column認知症対応型通所介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 小規模多機能型居宅介護Column.
        ''' </summary>
        Private column小規模多機能型居宅介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防認知症対応型通所介護Column then yields Nothing.
        ''' </summary>
        Private column介護予防認知症対応型通所介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防小規模多機能型居宅介護Column, which returns this same reference.
        ''' </summary>
        Private column介護予防小規模多機能型居宅介護 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via その他_市町村特別給付等Column.
        ''' </summary>
        Private columnその他_市町村特別給付等 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from columnサービス提供年月. It is read only through 実施年月Column.
        ''' </summary>
        Private column実施年月 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the first of the 施設等の区分 columns. Each is held in its own field, and this one
        ''' backs 訪問介護施設等の区分Column.
        ''' </summary>
        Private column訪問介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A distinct object from the generic column特別地域加算. It is read via 訪問介護特別地域加算Column.
        ''' </summary>
        Private column訪問介護特別地域加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 訪問入浴介護特別地域加算Column then returns Nothing.
        ''' </summary>
        Private column訪問入浴介護特別地域加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 訪問看護施設等の区分Column, which hands out this instance.
        ''' </summary>
        Private column訪問看護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Separate from column特別地域加算 and the other 特別地域加算 fields. It is exposed via
        ''' 訪問看護特別地域加算Column.
        ''' </summary>
        Private column訪問看護特別地域加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from the generic column緊急時訪問看護加算. It is read through
        ''' 訪問看護緊急時訪問看護加算Column.
        ''' </summary>
        Private column訪問看護緊急時訪問看護加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from column特別管理体制. It is reachable only via 訪問看護特別管理体制Column.
        ''' </summary>
        Private column訪問看護特別管理体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 訪問リハ施設等の区分Column then yields Nothing.
        ''' </summary>
        Private column訪問リハ施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 通所介護施設等の区分Column, which returns this same reference.
        ''' </summary>
        Private column通所介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 通所介護機能訓練指導体制Column.
        ''' </summary>
        Private column通所介護機能訓練指導体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A distinct column from the generic column食事提供体制. It is read via 通所介護食事提供体制Column.
        ''' </summary>
        Private column通所介護食事提供体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A distinct column from column入浴介助体制. It is exposed only through 通所介護入浴介助体制Column.
        ''' </summary>
        Private column通所介護入浴介助体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 通所介護特別入浴介助体制Column then returns Nothing.
        ''' </summary>
        Private column通所介護特別入浴介助体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from the generic column送迎体制. It backs 通所介護送迎体制Column.
        ''' </summary>
        Private column通所介護送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 通所リハ施設等の区分Column.
        ''' </summary>
        Private column通所リハ施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 通所リハ食事提供体制Column then yields Nothing.
        ''' </summary>
        Private column通所リハ食事提供体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 通所リハ入浴介助体制Column, which hands out this instance.
        ''' </summary>
        Private column通所リハ入浴介助体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 通所リハ特別入浴介助体制Column.
        ''' </summary>
        Private column通所リハ特別入浴介助体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 通所リハ送迎体制Column.
        ''' </summary>
        Private column通所リハ送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 福祉用具貸与特別地域加算Column then returns Nothing.
        ''' </summary>
        Private column福祉用具貸与特別地域加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所生活介護施設等の区分Column, which returns this same reference.
        ''' </summary>
        Private column短期入所生活介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 短期入所療養介護老健施設等の区分Column.
        ''' </summary>
        Private column短期入所療養介護老健施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 短期入所療養介護診療所等施設等の区分Column.
        ''' </summary>
        Private column短期入所療養介護診療所等施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 特定施設入所者生活介護施設等の区分Column then yields Nothing.
        ''' </summary>
        Private column特定施設入所者生活介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護老人福祉施設施設等の区分Column. The doubled 施設 is part of the name as it stands.
        ''' </summary>
        Private column介護老人福祉施設施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 介護老人保健施設施設等の区分Column.
        ''' </summary>
        Private column介護老人保健施設施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 介護療養型医療施設施設等の区分Column.
        ''' </summary>
        Private column介護療養型医療施設施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防訪問看護施設等の区分Column then returns Nothing.
        ''' </summary>
        Private column介護予防訪問看護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防訪問リハ施設等の区分Column, which hands out this instance.
        ''' </summary>
        Private column介護予防訪問リハ施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 介護予防短期入所生活介護施設等の区分Column.
        ''' </summary>
        Private column介護予防短期入所生活介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 介護予防短期入所療養老健施設等の区分Column.
        ''' </summary>
        Private column介護予防短期入所療養老健施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防短期入所療養診療所等施設等の区分Column then yields Nothing.
        ''' </summary>
        Private column介護予防短期入所療養診療所等施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防特定施設入居者介護施設等の区分Column, which returns this same reference.
        ''' </summary>
        Private column介護予防特定施設入居者介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 夜間対応型訪問介護施設等の区分Column.
        ''' </summary>
        Private column夜間対応型訪問介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 認知症対応型通所介護施設等の区分Column.
        ''' </summary>
        Private column認知症対応型通所介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A distinct column from column入浴介助体制. It is read via 認知症対応型通所介護入浴介助加算Column.
        ''' </summary>
        Private column認知症対応型通所介護入浴介助加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 地域密着型特定施設入居者介護施設等の区分Column, which hands out this instance.
        ''' </summary>
        Private column地域密着型特定施設入居者介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 地域密着型介護老人福祉施設施設等の区分Column.
        ''' </summary>
        Private column地域密着型介護老人福祉施設施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate object from column地域密着型介護老人福祉施設精神科医師定期的診療指導, even though the two names
        ''' overlap.
        ''' </summary>
        Private column地域密着型福祉施設精神科医師定期的診療指導 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 地域密着型特定施設入居者介護機能訓練指導体制Column then returns Nothing.
        ''' </summary>
        Private column地域密着型特定施設入居者介護機能訓練指導体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防認知症対応型通所介護施設等の区分Column, which returns this same reference.
        ''' </summary>
        Private column介護予防認知症対応型通所介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the first of the 人員配置区分 columns. It is read via 通所介護人員配置区分Column.
        ''' </summary>
        Private column通所介護人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 短期入所生活介護人員配置区分Column.
        ''' </summary>
        Private column短期入所生活介護人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 短期入所生活介護機能訓練指導体制Column then yields Nothing.
        ''' </summary>
        Private column短期入所生活介護機能訓練指導体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所生活介護夜間勤務条件基準Column, which hands out this instance.
        ''' </summary>
        Private column短期入所生活介護夜間勤務条件基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 短期入所生活介護送迎体制Column.
        ''' </summary>
        Private column短期入所生活介護送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 短期入所療養介護病院療養型人員配置区分Column.
        ''' </summary>
        Private column短期入所療養介護病院療養型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 短期入所療養介護診療所療養型人員配置区分Column then returns Nothing.
        ''' </summary>
        Private column短期入所療養介護診療所療養型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A distinct column from column短期入所療養介護痴呆疾患型人員配置区分. It backs 短期入所療養介護認知症疾患型人員配置区分Column.
        ''' </summary>
        Private column短期入所療養介護認知症疾患型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via
        ''' 短期入所療養介護ユニット型認知症疾患型人員配置区分Column.
        ''' </summary>
        Private column短期入所療養介護ユニット型認知症疾患型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 短期入所療養介護病院経過型人員配置区分Column.
        ''' </summary>
        Private column短期入所療養介護病院経過型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 短期入所療養介護老健リハビリ加算状況体制Column then yields Nothing.
        ''' </summary>
        Private column短期入所療養介護老健リハビリ加算状況体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所療養介護老健人員配置区分Column, which returns this same reference.
        ''' </summary>
        Private column短期入所療養介護老健人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 短期入所療養介護老健痴呆専門棟Column.
        ''' </summary>
        Private column短期入所療養介護老健痴呆専門棟 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 短期入所療養介護老健送迎体制Column.
        ''' </summary>
        Private column短期入所療養介護老健送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 短期入所療養介護施設等の区分Column then returns Nothing.
        ''' </summary>
        Private column短期入所療養介護施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所療養介護病院療養型施設等の区分Column, which hands out this instance.
        ''' </summary>
        Private column短期入所療養介護病院療養型施設等の区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via
        ''' 短期入所療養介護病院療養型療養環境基準Column.
        ''' </summary>
        Private column短期入所療養介護病院療養型療養環境基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from the shorter-named column医師の配置基準. It is read via
        ''' 短期入所療養介護病院療養型医師の配置基準Column.
        ''' </summary>
        Private column短期入所療養介護病院療養型医師の配置基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 短期入所療養介護病院療養型夜間勤務条件基準Column then yields Nothing.
        ''' </summary>
        Private column短期入所療養介護病院療養型夜間勤務条件基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所療養介護病院療養型送迎体制Column, which returns this same reference.
        ''' </summary>
        Private column短期入所療養介護病院療養型送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 短期入所療養介護診療所療養型療養環境基準Column.
        ''' </summary>
        Private column短期入所療養介護診療所療養型療養環境基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 短期入所療養介護診療所療養型送迎体制Column.
        ''' </summary>
        Private column短期入所療養介護診療所療養型送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A distinct object from the 認知症疾患型 field at 314, even though the two names overlap. It
        ''' backs 短期入所療養介護痴呆疾患型人員配置区分Column.
        ''' </summary>
        Private column短期入所療養介護痴呆疾患型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所療養介護痴呆疾患型送迎体制Column, which hands out this instance.
        ''' </summary>
        Private column短期入所療養介護痴呆疾患型送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via
        ''' 短期入所療養介護ユニット型認知症疾患型送迎体制Column.
        ''' </summary>
        Private column短期入所療養介護ユニット型認知症疾患型送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 短期入所療養介護療養環境基準Column.
        ''' </summary>
        Private column短期入所療養介護療養環境基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 短期入所療養介護医師の配置基準Column then returns Nothing.
        ''' </summary>
        Private column短期入所療養介護医師の配置基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 短期入所療養介護夜間勤務条件基準Column, which returns this same reference.
        ''' </summary>
        Private column短期入所療養介護夜間勤務条件基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 短期入所療養介護送迎体制Column.
        ''' </summary>
        Private column短期入所療養介護送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 介護療養型医療施設病院療養型人員配置区分Column.
        ''' </summary>
        Private column介護療養型医療施設病院療養型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護療養型医療施設診療所型人員配置区分Column then yields Nothing.
        ''' </summary>
        Private column介護療養型医療施設診療所型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護療養型医療施設認知症疾患型人員配置区分Column, which hands out this instance.
        ''' </summary>
        Private column介護療養型医療施設認知症疾患型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via
        ''' 介護療養型医療施設ユニット型認知症疾患型人員配置区分Column.
        ''' </summary>
        Private column介護療養型医療施設ユニット型認知症疾患型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 介護療養型医療施設病院経過型人員配置区分Column.
        ''' </summary>
        Private column介護療養型医療施設病院経過型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 特定施設入居者生活介護有料老人ホーム人員配置区分Column then returns Nothing.
        ''' </summary>
        Private column特定施設入居者生活介護有料老人ホーム人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 特定施設入居者生活介護軽費老人ホーム人員配置区分Column, which returns this same reference.
        ''' </summary>
        Private column特定施設入居者生活介護軽費老人ホーム人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via
        ''' 特定施設入居者生活介護養護老人ホーム人員配置区分Column.
        ''' </summary>
        Private column特定施設入居者生活介護養護老人ホーム人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分Column.
        ''' </summary>
        Private column特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防短期入所療養介護病院療養型人員配置区分Column then yields Nothing.
        ''' </summary>
        Private column介護予防短期入所療養介護病院療養型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防短期入所療養介護診療所療養型人員配置区分Column, which hands out this instance.
        ''' </summary>
        Private column介護予防短期入所療養介護診療所療養型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 診 in the middle is part of the name as it stands. It is read via
        ''' 介護予防短期入所療養介護診認知症疾患型人員配置区分Column.
        ''' </summary>
        Private column介護予防短期入所療養介護診認知症疾患型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分Column.
        ''' </summary>
        Private column介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防短期入所療養介護病院経過型人員配置区分Column then returns Nothing.
        ''' </summary>
        Private column介護予防短期入所療養介護病院経過型人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護予防特定施設入居者生活介護有料老人ホーム人員配置区分Column, which returns this same reference.
        ''' </summary>
        Private column介護予防特定施設入居者生活介護有料老人ホーム人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via
        ''' 介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分Column.
        ''' </summary>
        Private column介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 介護予防特定施設入居者生活介護養護老人ホーム人員配置区分Column.
        ''' </summary>
        Private column介護予防特定施設入居者生活介護養護老人ホーム人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分Column then yields Nothing.
        ''' </summary>
        Private column介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 地域密着型介護老人福祉施設人員配置区分Column, which hands out this instance.
        ''' </summary>
        Private column地域密着型介護老人福祉施設人員配置区分 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via
        ''' 地域密着型介護老人福祉施設機能訓練体制Column.
        ''' </summary>
        Private column地域密着型介護老人福祉施設機能訓練体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from the generic column常勤専従医師配置. It is exposed via
        ''' 地域密着型介護老人福祉施設常勤専従医師配置Column.
        ''' </summary>
        Private column地域密着型介護老人福祉施設常勤専従医師配置 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A distinct object from column地域密着型福祉施設精神科医師定期的診療指導. It backs
        ''' 地域密着型介護老人福祉施設精神科医師定期的診療指導Column.
        ''' </summary>
        Private column地域密着型介護老人福祉施設精神科医師定期的診療指導 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 地域密着型介護老人福祉施設夜間勤務条件基準Column then returns Nothing.
        ''' </summary>
        Private column地域密着型介護老人福祉施設夜間勤務条件基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護療養型医療施設療養型環境基準Column, which returns this same reference.
        ''' </summary>
        Private column介護療養型医療施設療養型環境基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 介護療養型医療施設療養型医師の配置基準Column.
        ''' </summary>
        Private column介護療養型医療施設療養型医師の配置基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 介護療養型医療施設療養型夜間勤務条件基準Column.
        ''' </summary>
        Private column介護療養型医療施設療養型夜間勤務条件基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護療養型診療所施設療養型環境基準Column then yields Nothing.
        ''' </summary>
        Private column介護療養型診療所施設療養型環境基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 特定施設入居者生活介護機能訓練指導体制Column, which hands out this instance.
        ''' </summary>
        Private column特定施設入居者生活介護機能訓練指導体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from the generic column特別地域加算. It is read via 居宅介護支援特別地域加算Column.
        ''' </summary>
        Private column居宅介護支援特別地域加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 介護老人福祉施設機能訓練指導体制Column.
        ''' </summary>
        Private column介護老人福祉施設機能訓練指導体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護老人福祉施設常勤専従医師配置Column then returns Nothing.
        ''' </summary>
        Private column介護老人福祉施設常勤専従医師配置 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A distinct column from column精神科医師定期的療養指導. It backs 介護老人福祉施設精神科医師定期的療養指導Column.
        ''' </summary>
        Private column介護老人福祉施設精神科医師定期的療養指導 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 介護老人福祉施設夜間勤務条件基準Column.
        ''' </summary>
        Private column介護老人福祉施設夜間勤務条件基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 介護老人保健施設リハビリの加算の状況Column.
        ''' </summary>
        Private column介護老人保健施設リハビリの加算の状況 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護老人保健施設痴呆専門棟Column then yields Nothing.
        ''' </summary>
        Private column介護老人保健施設痴呆専門棟 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the generic 特別地域加算 column. The service-prefixed 特別地域加算 fields above are separate
        ''' DataColumn objects.
        ''' </summary>
        Private column特別地域加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Generic counterpart of column訪問看護緊急時訪問看護加算. It is held in its own field and read via
        ''' 緊急時訪問看護加算Column.
        ''' </summary>
        Private column緊急時訪問看護加算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Generic counterpart of column訪問看護特別管理体制, and a different object. It backs 特別管理体制Column.
        ''' </summary>
        Private column特別管理体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 機能訓練体制Column then returns Nothing.
        ''' </summary>
        Private column機能訓練体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' It is not the same object as column通所介護食事提供体制 or column通所リハ食事提供体制.
        ''' </summary>
        Private column食事提供体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 入浴介助体制Column, which returns this same reference.
        ''' </summary>
        Private column入浴介助体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Separate from each service-prefixed 送迎体制 column. It is read only through 送迎体制Column.
        ''' </summary>
        Private column送迎体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 常勤専従医師配置Column.
        ''' </summary>
        Private column常勤専従医師配置 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 医師の配置基準Column then yields Nothing.
        ''' </summary>
        Private column医師の配置基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 精神科医師定期的療養指導Column, which hands out this instance.
        ''' </summary>
        Private column精神科医師定期的療養指導 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Its name ends in 条件, not 条件基準, and it is a separate column from the 夜間勤務条件基準 fields.
        ''' </summary>
        Private column夜間勤務条件 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 食事管理の状況Column.
        ''' </summary>
        Private column食事管理の状況 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 特別食の提供の有無Column then returns Nothing.
        ''' </summary>
        Private column特別食の提供の有無 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 生活保護法による指定Column, which returns this same reference.
        ''' </summary>
        Private column生活保護法による指定 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via リハビリ提供体制Column.
        ''' </summary>
        Private columnリハビリ提供体制 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is read from outside only through 個別リハビリ提供体制指導管理Column.
        ''' </summary>
        Private column個別リハビリ提供体制指導管理 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Its name starts with 別, not 個別, as it stands. The property 別リハビリ提供体制理学療法ⅠColumn carries
        ''' the same spelling.
        ''' </summary>
        Private column別リハビリ提供体制理学療法Ⅰ As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A separate column from the Ⅰ field just above. It is read via 別リハビリ提供体制理学療法ⅡColumn.
        ''' </summary>
        Private column別リハビリ提供体制理学療法Ⅱ As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 個別リハビリ提供体制作業療法Column then yields Nothing.
        ''' </summary>
        Private column個別リハビリ提供体制作業療法 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 個別リハビリ提供体制言語聴覚療法Column, which hands out this instance.
        ''' </summary>
        Private column個別リハビリ提供体制言語聴覚療法 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 別リハビリ提供体制その他Column.
        ''' </summary>
        Private column別リハビリ提供体制その他 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 準省令附則Column.
        ''' </summary>
        Private column準省令附則 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Held like its neighbours and read back only through its matching Column property, which
        ''' returns this instance.
        ''' </summary>
        Private column平成10年省令 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the first of the 欠員による減算 columns. Each is its own DataColumn and backs the
        ''' property of the same name plus Column.
        ''' </summary>
        Private column医師の欠員による減算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 看護職員の欠員による減算Column then returns Nothing.
        ''' </summary>
        Private column看護職員の欠員による減算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 理学療法士の欠員による減算Column, which returns this same reference.
        ''' </summary>
        Private column理学療法士の欠員による減算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Any Partial piece can assign it. Outside code reads it via 作業療法士の欠員による減算Column.
        ''' </summary>
        Private column作業療法士の欠員による減算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is reachable from outside only through 介護職員の欠員による減算Column.
        ''' </summary>
        Private column介護職員の欠員による減算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Nothing until assigned, and 介護支援専門員の欠員による減算Column then yields Nothing.
        ''' </summary>
        Private column介護支援専門員の欠員による減算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Backing field of 介護従業者の欠員による減算Column, which hands out this instance.
        ''' </summary>
        Private column介護従業者の欠員による減算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Other Partial pieces may set it. Callers elsewhere read it via 言語聴覚士の欠員による減算Column.
        ''' </summary>
        Private column言語聴覚士の欠員による減算 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Private. It is exposed only through 看護職員等勤務条件基準Column.
        ''' </summary>
        Private column看護職員等勤務条件基準 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the last column field. It is Nothing until assigned, and メールアドレスColumn then
        ''' returns Nothing.
        ''' </summary>
        Private columnメールアドレス As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds a standalone table named 事業者登録. The name is set first, then InitClass runs
        ''' between BeginInit and EndInit, so its setup is handled as one initialization batch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Set before BeginInit, so the name is already in place while InitClass runs.
            Me.TableName = "事業者登録"
            ' Puts the DataTable into initialization mode. It must be paired with the EndInit
            ' below, otherwise setup that is deferred until EndInit is never completed.
            Me.BeginInit
            ' The Friend constructor below does not call this, so a table built that way gets none
            ' of this setup.
            Me.InitClass
            ' Closes the initialization begun above and applies whatever was deferred during
            ' InitClass.
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing DataTable, but none of its columns or rows.
        ''' The table must belong to a DataSet, because table.DataSet is dereferenced and a Nothing
        ''' DataSet throws NullReferenceException. Friend limits callers to the same assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' Takes the source table's name rather than the fixed 事業者登録 used by the parameterless
            ' constructor.
            Me.TableName = table.TableName
            ' Copied only when the source table overrides its DataSet's setting. When the two are
            ' equal it is left unset, so this table keeps following the DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names. For example, ja-JP against en-US
            ' differ and trigger the copy, while equal names leave Locale to follow the DataSet.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Copied only when it differs from the DataSet's namespace, for the same reason as
            ' CaseSensitive and Locale above.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, with no comparison against
            ' the DataSet.
            Me.Prefix = table.Prefix
            ' MinimumCapacity is only a starting size hint for rows, and copying it brings over no
            ' rows.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Every Column property below follows one pattern: a ReadOnly getter returns its private
        ''' field as the same DataColumn reference, with no lookup by name and no null check. The
        ''' debugger steps over these getters by default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 整理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column整理番号
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but cannot replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス事業者Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス事業者
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column居宅サービス事業所番号 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス事業所番号
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 代表者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column代表者名
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column郵便番号
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column所在地
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column連絡先 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column連絡先
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAX
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 級地区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column級地区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス識別Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス識別
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column法人等種別 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 法人等種別Column() As Global.System.Data.DataColumn
            Get
                Return Me.column法人等種別
            End Get
        End Property
        
        ''' <summary>
        ''' Separate from 訪問介護Column and 訪問介護単価Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護割引率
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴割引率
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column cannot be replaced from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護割引率
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column短期入所生活割引率 is unset, since no check is made.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活割引率
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 痴呆対応型割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型割引率
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設割引率
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設割引率
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column基準該当事業所の介護報酬 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 基準該当事業所の介護報酬Column() As Global.System.Data.DataColumn
            Get
                Return Me.column基準該当事業所の介護報酬
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, distinct from 居宅療養管理指導Column's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導単価
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与単価
            End Get
        End Property
        
        ''' <summary>
        ''' Returns column居宅介護支援単価, not column居宅介護支援, although the two names share a prefix.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援単価
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column訪問看護単価 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護単価
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハビリ単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハビリ単価
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハビリ単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハビリ単価
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column短期入所療養単価 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養単価
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護福祉施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護福祉施設単価
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護保険施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護保険施設単価
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養施設単価
            End Get
        End Property
        
        ''' <summary>
        ''' Separate from 訪問介護Column: each property returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 認知症対応型共同生活介護Column, which returns a different field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 痴呆対応型共同生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型共同生活介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column特定施設入所者生活介護単価 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, distinct from 実施年月Column's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス提供年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス提供年月
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.column表示
            End Get
        End Property
        
        ''' <summary>
        ''' Returns column訪問介護 only, not the 単価, 割引率 or 施設等の区分 columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column訪問入浴介護 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハビリテーション
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column通所リハビリテーション is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハビリテーション
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護_保健Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護_保健
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column短期入所療養介護_医療施設等 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護_医療施設等Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護_医療施設等
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所生活介護
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護_保健Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護_保健
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護_医療施設等Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護_医療施設等
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column居宅療養管理指導 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 痴呆対応型共同生活介護単価Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入居者生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入居者生活介護
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防居宅療養管理指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防居宅療養管理指導
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column介護予防特定施設入居者生活介護 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入居者生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入居者生活介護
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型特定施設入居者生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型特定施設入居者生活介護
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型共同生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型共同生活介護
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 認知症対応型共同生活介護Column, which returns the column without the suffix.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護_短期利用型Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護_短期利用型
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護予防認知症対応型共同生活介護_短期利用型 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型共同生活介護_短期利用型Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型共同生活介護_短期利用型
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定福祉用具販売Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定福祉用具販売
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 住宅改修Column() As Global.System.Data.DataColumn
            Get
                Return Me.column住宅改修
            End Get
        End Property
        
        ''' <summary>
        ''' Returns column居宅介護支援, which is not the 単価 or 特別地域加算 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column特定介護予防福祉用具販売 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定介護予防福祉用具販売Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定介護予防福祉用具販売
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防住宅改修Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防住宅改修
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防支援Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防支援
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設サービスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設サービス
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護老人保健施設サービス is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保健施設サービスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保健施設サービス
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設サービスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設サービス
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護老人福祉施設Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護老人福祉施設
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定入所者介護サービス等Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定入所者介護サービス等
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column介護予防訪問介護 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問介護
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問入浴介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問入浴介護
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問看護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問看護
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問リハビリテーション
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護予防通所介護 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防通所介護
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防通所リハビリテーションColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防通所リハビリテーション
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防福祉用具貸与Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防福祉用具貸与
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間対応型訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間対応型訪問介護
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column認知症対応型通所介護 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 小規模多機能型居宅介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column小規模多機能型居宅介護
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型通所介護
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防小規模多機能型居宅介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防小規模多機能型居宅介護
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever columnその他_市町村特別給付等 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property その他_市町村特別給付等Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnその他_市町村特別給付等
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, distinct from サービス提供年月Column's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実施年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実施年月
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 特別地域加算Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護特別地域加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護特別地域加算
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column訪問入浴介護特別地域加算 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護特別地域加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護特別地域加算
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from the generic 特別地域加算Column and from 訪問介護特別地域加算Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護特別地域加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護特別地域加算
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the prefixed column, not the generic column緊急時訪問看護加算.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護緊急時訪問看護加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護緊急時訪問看護加算
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the prefixed column, not the generic column特別管理体制.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護特別管理体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護特別管理体制
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column通所介護施設等の区分 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護機能訓練指導体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護機能訓練指導体制
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 食事提供体制Column and 通所リハ食事提供体制Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護食事提供体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護食事提供体制
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護入浴介助体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護入浴介助体制
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column通所介護特別入浴介助体制 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護特別入浴介助体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護特別入浴介助体制
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from the generic 送迎体制Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ食事提供体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ食事提供体制
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column通所リハ入浴介助体制 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ入浴介助体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ入浴介助体制
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ特別入浴介助体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ特別入浴介助体制
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the prefixed column, not the generic column特別地域加算.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与特別地域加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与特別地域加算
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column短期入所生活介護施設等の区分 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護老健施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護老健施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護診療所等施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護診療所等施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護老人福祉施設施設等の区分 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保健施設施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保健施設施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問看護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問看護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column介護予防訪問リハ施設等の区分 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問リハ施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問リハ施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所生活介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所生活介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養老健施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養老健施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養診療所等施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養診療所等施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護予防特定施設入居者介護施設等の区分 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入居者介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入居者介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間対応型訪問介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間対応型訪問介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 入浴介助体制Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護入浴介助加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護入浴介助加算
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column地域密着型特定施設入居者介護施設等の区分 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型特定施設入居者介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型特定施設入居者介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護老人福祉施設施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護老人福祉施設施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 地域密着型介護老人福祉施設精神科医師定期的診療指導Column, although the names overlap.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型福祉施設精神科医師定期的診療指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型福祉施設精神科医師定期的診療指導
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型特定施設入居者介護機能訓練指導体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型特定施設入居者介護機能訓練指導体制
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護予防認知症対応型通所介護施設等の区分 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型通所介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型通所介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護機能訓練指導体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護機能訓練指導体制
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column短期入所生活介護夜間勤務条件基準 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護夜間勤務条件基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護夜間勤務条件基準
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院療養型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院療養型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護診療所療養型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護診療所療養型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 短期入所療養介護痴呆疾患型人員配置区分Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護認知症疾患型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護認知症疾患型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護ユニット型認知症疾患型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護ユニット型認知症疾患型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院経過型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院経過型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護老健リハビリ加算状況体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護老健リハビリ加算状況体制
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column短期入所療養介護老健人員配置区分 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護老健人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護老健人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護老健痴呆専門棟Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護老健痴呆専門棟
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護老健送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護老健送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column短期入所療養介護病院療養型施設等の区分 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院療養型施設等の区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院療養型施設等の区分
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院療養型療養環境基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院療養型療養環境基準
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from the generic 医師の配置基準Column and from 短期入所療養介護医師の配置基準Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院療養型医師の配置基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院療養型医師の配置基準
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院療養型夜間勤務条件基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院療養型夜間勤務条件基準
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column短期入所療養介護病院療養型送迎体制 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院療養型送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院療養型送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護診療所療養型療養環境基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護診療所療養型療養環境基準
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護診療所療養型送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護診療所療養型送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 短期入所療養介護認知症疾患型人員配置区分Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護痴呆疾患型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護痴呆疾患型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column短期入所療養介護痴呆疾患型送迎体制 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護痴呆疾患型送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護痴呆疾患型送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護ユニット型認知症疾患型送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護ユニット型認知症疾患型送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護療養環境基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護療養環境基準
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護医師の配置基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護医師の配置基準
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column短期入所療養介護夜間勤務条件基準 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護夜間勤務条件基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護夜間勤務条件基準
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設病院療養型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設病院療養型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設診療所型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設診療所型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護療養型医療施設認知症疾患型人員配置区分 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設認知症疾患型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設認知症疾患型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設ユニット型認知症疾患型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設ユニット型認知症疾患型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設病院経過型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設病院経過型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入居者生活介護有料老人ホーム人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入居者生活介護有料老人ホーム人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column特定施設入居者生活介護軽費老人ホーム人員配置区分 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入居者生活介護軽費老人ホーム人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入居者生活介護軽費老人ホーム人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入居者生活介護養護老人ホーム人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入居者生活介護養護老人ホーム人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護病院療養型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護病院療養型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護予防短期入所療養介護診療所療養型人員配置区分 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護診療所療養型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護診療所療養型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' The property name keeps the same 診 spelling as its field, so renaming one without the
        ''' other breaks the link.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護診認知症疾患型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護診認知症疾患型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護病院経過型人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護病院経過型人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column介護予防特定施設入居者生活介護有料老人ホーム人員配置区分 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入居者生活介護有料老人ホーム人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入居者生活介護有料老人ホーム人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入居者生活介護養護老人ホーム人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入居者生活介護養護老人ホーム人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column地域密着型介護老人福祉施設人員配置区分 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護老人福祉施設人員配置区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護老人福祉施設人員配置区分
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, distinct from the generic 機能訓練体制Column's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護老人福祉施設機能訓練体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護老人福祉施設機能訓練体制
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from the generic 常勤専従医師配置Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護老人福祉施設常勤専従医師配置Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護老人福祉施設常勤専従医師配置
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from 地域密着型福祉施設精神科医師定期的診療指導Column, although the names overlap.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護老人福祉施設精神科医師定期的診療指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護老人福祉施設精神科医師定期的診療指導
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column地域密着型介護老人福祉施設夜間勤務条件基準 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護老人福祉施設夜間勤務条件基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護老人福祉施設夜間勤務条件基準
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設療養型環境基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設療養型環境基準
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設療養型医師の配置基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設療養型医師の配置基準
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設療養型夜間勤務条件基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設療養型夜間勤務条件基準
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護療養型診療所施設療養型環境基準 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型診療所施設療養型環境基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型診療所施設療養型環境基準
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入居者生活介護機能訓練指導体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入居者生活介護機能訓練指導体制
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the prefixed column, not the generic column特別地域加算.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援特別地域加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援特別地域加算
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設機能訓練指導体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設機能訓練指導体制
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column介護老人福祉施設常勤専従医師配置 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設常勤専従医師配置Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設常勤専従医師配置
            End Get
        End Property
        
        ''' <summary>
        ''' Distinct from the generic 精神科医師定期的療養指導Column, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設精神科医師定期的療養指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設精神科医師定期的療養指導
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設夜間勤務条件基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設夜間勤務条件基準
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保健施設リハビリの加算の状況Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保健施設リハビリの加算の状況
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column介護老人保健施設痴呆専門棟 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保健施設痴呆専門棟Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保健施設痴呆専門棟
            End Get
        End Property
        
        ''' <summary>
        ''' Returns only the generic column, none of the service-prefixed 特別地域加算 columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特別地域加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特別地域加算
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the generic column, not column訪問看護緊急時訪問看護加算.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 緊急時訪問看護加算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column緊急時訪問看護加算
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the generic column, not column訪問看護特別管理体制.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特別管理体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特別管理体制
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 機能訓練体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column機能訓練体制
            End Get
        End Property
        
        ''' <summary>
        ''' Returns neither the 通所介護 nor the 通所リハ 食事提供体制 column, only the generic one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 食事提供体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column食事提供体制
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column入浴介助体制 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入浴介助体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入浴介助体制
            End Get
        End Property
        
        ''' <summary>
        ''' Returns only the generic column, none of the service-prefixed 送迎体制 columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 送迎体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.column送迎体制
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 常勤専従医師配置Column() As Global.System.Data.DataColumn
            Get
                Return Me.column常勤専従医師配置
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 医師の配置基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column医師の配置基準
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column精神科医師定期的療養指導 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 精神科医師定期的療養指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column精神科医師定期的療養指導
            End Get
        End Property
        
        ''' <summary>
        ''' Returns column夜間勤務条件, none of the 夜間勤務条件基準 columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間勤務条件Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間勤務条件
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 食事管理の状況Column() As Global.System.Data.DataColumn
            Get
                Return Me.column食事管理の状況
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特別食の提供の有無Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特別食の提供の有無
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column生活保護法による指定 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生活保護法による指定Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生活保護法による指定
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property リハビリ提供体制Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnリハビリ提供体制
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 個別リハビリ提供体制指導管理Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個別リハビリ提供体制指導管理
            End Get
        End Property
        
        ''' <summary>
        ''' The name starts with 別, matching its field. A caller looking for a 個別 spelling will not
        ''' find this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 別リハビリ提供体制理学療法ⅠColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column別リハビリ提供体制理学療法Ⅰ
            End Get
        End Property
        
        ''' <summary>
        ''' Separate from the Ⅰ property above, because each returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 別リハビリ提供体制理学療法ⅡColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column別リハビリ提供体制理学療法Ⅱ
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 個別リハビリ提供体制作業療法Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個別リハビリ提供体制作業療法
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 個別リハビリ提供体制言語聴覚療法Column() As Global.System.Data.DataColumn
            Get
                Return Me.column個別リハビリ提供体制言語聴覚療法
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 別リハビリ提供体制その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column別リハビリ提供体制その他
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column準省令附則 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 準省令附則Column() As Global.System.Data.DataColumn
            Get
                Return Me.column準省令附則
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 平成10年省令Column() As Global.System.Data.DataColumn
            Get
                Return Me.column平成10年省令
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 医師の欠員による減算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column医師の欠員による減算
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so callers can use this column but not replace it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 看護職員の欠員による減算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column看護職員の欠員による減算
            End Get
        End Property
        
        ''' <summary>
        ''' No null check: yields Nothing whenever column理学療法士の欠員による減算 is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 理学療法士の欠員による減算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column理学療法士の欠員による減算
            End Get
        End Property
        
        ''' <summary>
        ''' Hands back one shared instance, so reference comparisons with it hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 作業療法士の欠員による減算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column作業療法士の欠員による減算
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no lookup by name in the Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護職員の欠員による減算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護職員の欠員による減算
            End Get
        End Property
        
        ''' <summary>
        ''' No setter, so the column object cannot be swapped from outside.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護支援専門員の欠員による減算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護支援専門員の欠員による減算
            End Get
        End Property
        
        ''' <summary>
        ''' Yields Nothing whenever column介護従業者の欠員による減算 has not been assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護従業者の欠員による減算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護従業者の欠員による減算
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the same DataColumn on each call, usable as a DataRow indexer key.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 言語聴覚士の欠員による減算Column() As Global.System.Data.DataColumn
            Get
                Return Me.column言語聴覚士の欠員による減算
            End Get
        End Property
        
        ''' <summary>
        ''' Plain field read, with no search of Columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 看護職員等勤務条件基準Column() As Global.System.Data.DataColumn
            Get
                Return Me.column看護職員等勤務条件基準
            End Get
        End Property
        
        ''' <summary>
        ''' Last accessor in the table. Like the rest, it returns its field unchanged, including
        ''' Nothing when columnメールアドレス is unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property メールアドレスColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnメールアドレス
            End Get
        End Property
        
    End Class
    
End Class
