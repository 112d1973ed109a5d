' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: its TableAdapterManager and the TableAdapters that the program only hands to it,
' in the style of the generated TableAdapter pieces beside this file.
Option Strict Off
Option Explicit On

Namespace 介護給付費請求業務_H27FYTrialDataSetTableAdapters
    
    '''<summary>
    '''TableAdapterManager is used to coordinate TableAdapters in the dataset to enable Hierarchical Update scenarios
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapterManager")>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds the chosen UpdateOrderOption; as an enum field it starts at 0, which is
        ''' InsertUpdateDelete, until the UpdateOrder setter runs. As a Component the manager can
        ''' sit in a designer container, and the class attributes list it in the toolbox and open it
        ''' in the code editor rather than a design surface.
        ''' </summary>
        Private _updateOrder As UpdateOrderOption
        
        ''' <summary>
        ''' Each adapter field from here on backs the property of the same name and starts as
        ''' Nothing; in this class only that property's setter writes it, and it keeps the reference
        ''' it is given rather than a copy.
        ''' </summary>
        Private _loginTableAdapter As LoginTableAdapter
        
        Private _switchboard_ItemsTableAdapter As Switchboard_ItemsTableAdapter
        
        ''' <summary>
        ''' The YUBIN, ZIPJIS and 郵便番号 adapters each have their own slot, so assigning one never
        ''' fills or clears another.
        ''' </summary>
        Private _yUBINTableAdapter As YUBINTableAdapter
        
        Private _zIPJISTableAdapter As ZIPJISTableAdapter
        
        Private _zstblDeleteOrderTableAdapter As zstblDeleteOrderTableAdapter
        
        Private _zstblPreloadFormsTableAdapter As zstblPreloadFormsTableAdapter
        
        Private _サービス提供事業者TableAdapter As サービス提供事業者TableAdapter
        
        Private _サービス提供票11TableAdapter As サービス提供票11TableAdapter
        
        ''' <summary>
        ''' サービス提供票Old, サービス提供票11 and サービス提供票 get separate fields; code that needs more than one of
        ''' them must assign each property on its own.
        ''' </summary>
        Private _サービス提供票OldTableAdapter As サービス提供票OldTableAdapter
        
        Private _サービス提供票TableAdapter As サービス提供票TableAdapter
        
        Private _データの競合TableAdapter As データの競合TableAdapter
        
        Private _ヘルプTableAdapter As ヘルプTableAdapter
        
        Private _ヘルプ検索TableAdapter As ヘルプ検索TableAdapter
        
        Private _メールアドレスTableAdapter As メールアドレスTableAdapter
        
        Private _事業者登録TableAdapter As 事業者登録TableAdapter
        
        Private _人名簿TableAdapter As 人名簿TableAdapter
        
        ''' <summary>
        ''' The Original and plain 介護の種類 adapters are independent slots with nothing here linking or
        ''' synchronising them.
        ''' </summary>
        Private _介護の種類OriginalTableAdapter As 介護の種類OriginalTableAdapter
        
        Private _介護の種類TableAdapter As 介護の種類TableAdapter
        
        Private _介護サービスマスタTableAdapter As 介護サービスマスタTableAdapter
        
        ''' <summary>
        ''' The four 介護予防日常生活支援総合事業_介護予防ケアマネジメント adapters (基本情報, 明細情報, 明細情報_住所地特例, 集計情報) are held in
        ''' four separate fields and must be set one by one.
        ''' </summary>
        Private _介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter
        
        Private _介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter
        
        Private _介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter
        
        Private _介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter
        
        Private _介護予防日常生活支援総合事業請求書情報TableAdapter As 介護予防日常生活支援総合事業請求書情報TableAdapter
        
        Private _介護区分TableAdapter As 介護区分TableAdapter
        
        Private _介護報酬割引率TableAdapter As 介護報酬割引率TableAdapter
        
        Private _介護支援事業者TableAdapter As 介護支援事業者TableAdapter
        
        Private _介護給付費単位数サービスコードTableAdapter As 介護給付費単位数サービスコードTableAdapter
        
        Private _介護給付費請求明細書情報TableAdapter As 介護給付費請求明細書情報TableAdapter
        
        Private _介護給付費請求書別紙情報TableAdapter As 介護給付費請求書別紙情報TableAdapter
        
        Private _介護給付費請求書情報TableAdapter As 介護給付費請求書情報TableAdapter
        
        Private _介護記録サブTableAdapter As 介護記録サブTableAdapter
        
        Private _介護記録マスタTableAdapter As 介護記録マスタTableAdapter
        
        Private _公費給付TableAdapter As 公費給付TableAdapter
        
        Private _共通項目TableAdapter As 共通項目TableAdapter
        
        Private _利用者負担段階区分TableAdapter As 利用者負担段階区分TableAdapter
        
        Private _刻み数TableAdapter As 刻み数TableAdapter
        
        Private _区分支給限度基準額TableAdapter As 区分支給限度基準額TableAdapter
        
        Private _地域区分TableAdapter As 地域区分TableAdapter
        
        Private _基本情報TableAdapter As 基本情報TableAdapter
        
        Private _大正年号TableAdapter As 大正年号TableAdapter
        
        Private _実施年月TableAdapter As 実施年月TableAdapter
        
        Private _居住環境TableAdapter As 居住環境TableAdapter
        
        ''' <summary>
        ''' 帳票一覧1 and 帳票一覧 are distinct adapter types in distinct fields; one cannot stand in for
        ''' the other.
        ''' </summary>
        Private _帳票一覧1TableAdapter As 帳票一覧1TableAdapter
        
        Private _帳票一覧TableAdapter As 帳票一覧TableAdapter
        
        Private _性別TableAdapter As 性別TableAdapter
        
        Private _明治年号TableAdapter As 明治年号TableAdapter
        
        Private _明細情報TableAdapter As 明細情報TableAdapter
        
        Private _昭和年号TableAdapter As 昭和年号TableAdapter
        
        Private _時間帯TableAdapter As 時間帯TableAdapter
        
        Private _様式第一TableAdapter As 様式第一TableAdapter
        
        Private _様式第七TableAdapter As 様式第七TableAdapter
        
        ''' <summary>
        ''' The _Old variants of 様式第七 and 様式第七の二 sit beside the current ones as separate slots, so
        ''' both generations can be held at once.
        ''' </summary>
        Private _様式第七_OldTableAdapter As 様式第七_OldTableAdapter
        
        Private _様式第七の三TableAdapter As 様式第七の三TableAdapter
        
        Private _様式第七の二TableAdapter As 様式第七の二TableAdapter
        
        Private _様式第七の二_OldTableAdapter As 様式第七の二_OldTableAdapter
        
        Private _様式第三TableAdapter As 様式第三TableAdapter
        
        Private _様式第九TableAdapter As 様式第九TableAdapter
        
        Private _様式第二TableAdapter As 様式第二TableAdapter
        
        Private _様式第二の三TableAdapter As 様式第二の三TableAdapter
        
        Private _様式第五TableAdapter As 様式第五TableAdapter
        
        Private _様式第八TableAdapter As 様式第八TableAdapter
        
        Private _様式第六TableAdapter As 様式第六TableAdapter
        
        Private _様式第十TableAdapter As 様式第十TableAdapter
        
        Private _様式第四TableAdapter As 様式第四TableAdapter
        
        Private _特定入所者介護サービス費用情報TableAdapter As 特定入所者介護サービス費用情報TableAdapter
        
        ''' <summary>
        ''' 特定診療費1, 特定診療費, 特定診療費_特別療養費情報 and 特定診療費情報 each have their own field and type.
        ''' </summary>
        Private _特定診療費1TableAdapter As 特定診療費1TableAdapter
        
        Private _特定診療費TableAdapter As 特定診療費TableAdapter
        
        Private _特定診療費_特別療養費情報TableAdapter As 特定診療費_特別療養費情報TableAdapter
        
        Private _特定診療費情報TableAdapter As 特定診療費情報TableAdapter
        
        Private _社会福祉法人軽減額情報TableAdapter As 社会福祉法人軽減額情報TableAdapter
        
        Private _種類支給限度基準額TableAdapter As 種類支給限度基準額TableAdapter
        
        Private _種類支給限度額TableAdapter As 種類支給限度額TableAdapter
        
        ''' <summary>
        ''' 級地区分1, 級地区分2, 級地区分 and 級地区分別単位単価 are four unrelated slots as far as this class is
        ''' concerned.
        ''' </summary>
        Private _級地区分1TableAdapter As 級地区分1TableAdapter
        
        Private _級地区分2TableAdapter As 級地区分2TableAdapter
        
        Private _級地区分TableAdapter As 級地区分TableAdapter
        
        Private _級地区分別単位単価TableAdapter As 級地区分別単位単価TableAdapter
        
        Private _給付管理票情報TableAdapter As 給付管理票情報TableAdapter
        
        Private _給付管理票総括票情報TableAdapter As 給付管理票総括票情報TableAdapter
        
        Private _緊急時施設療養情報TableAdapter As 緊急時施設療養情報TableAdapter
        
        Private _編集対象TableAdapter As 編集対象TableAdapter
        
        Private _自費支出記録TableAdapter As 自費支出記録TableAdapter
        
        Private _請求書TableAdapter As 請求書TableAdapter
        
        Private _貼り付けエラーTableAdapter As 貼り付けエラーTableAdapter
        
        Private _郵便番号TableAdapter As 郵便番号TableAdapter
        
        Private _集計情報TableAdapter As 集計情報TableAdapter
        
        ''' <summary>
        ''' 食事費用 and 食事費用情報 are separate adapters; setting 食事費用TableAdapter leaves
        ''' 食事費用情報TableAdapter unchanged.
        ''' </summary>
        Private _食事費用TableAdapter As 食事費用TableAdapter
        
        Private _食事費用情報TableAdapter As 食事費用情報TableAdapter
        
        ''' <summary>
        ''' A Boolean field, so BackupDataSetBeforeUpdate reads False until it is set.
        ''' </summary>
        Private _backupDataSetBeforeUpdate As Boolean
        
        ''' <summary>
        ''' Stores and returns the enum with no range check; because a VB enum accepts any value of
        ''' its underlying Integer and Option Strict is Off, a number other than 0 or 1 can be
        ''' stored through a conversion and is returned unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UpdateOrder() As UpdateOrderOption
            Get
                ' Reads 0, InsertUpdateDelete, if the setter has never been called.
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property
        
        ''' <summary>
        ''' Get and Set only read and write _loginTableAdapter with no validation or side effect;
        ''' DebuggerNonUserCode makes the debugger step over these accessors under Just My Code, and
        ''' GeneratedCode tags them as produced by the typed DataSet generator. LoginTableAdapter,
        ''' declared below, inherits Component and adds nothing, so the value is either Nothing or
        ''' such a bare component.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LoginTableAdapter() As LoginTableAdapter
            Get
                ' Returns the stored reference itself; a caller that reads before any assignment
                ' gets Nothing and must check for it.
                Return Me._loginTableAdapter
            End Get
            Set
                ' Accepts Nothing as well as an instance, so assigning Nothing clears the slot;
                ' the adapter held before is not disposed or otherwise touched.
                Me._loginTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain pass-through to _switchboard_ItemsTableAdapter; its type, declared below, exposes
        ''' only Component members.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Switchboard_ItemsTableAdapter() As Switchboard_ItemsTableAdapter
            Get
                Return Me._switchboard_ItemsTableAdapter
            End Get
            Set
                Me._switchboard_ItemsTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter hands back exactly the object last stored, so every caller reading it shares
        ''' one YUBINTableAdapter instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property YUBINTableAdapter() As YUBINTableAdapter
            Get
                Return Me._yUBINTableAdapter
            End Get
            Set
                Me._yUBINTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' With Option Strict Off, a value typed Object can be assigned here; the conversion is
        ''' checked at run time and throws InvalidCastException if the object is not a
        ''' ZIPJISTableAdapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ZIPJISTableAdapter() As ZIPJISTableAdapter
            Get
                Return Me._zIPJISTableAdapter
            End Get
            Set
                Me._zIPJISTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given; zstblDeleteOrderTableAdapter, declared below, adds no members beyond
        ''' Component.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property zstblDeleteOrderTableAdapter() As zstblDeleteOrderTableAdapter
            Get
                Return Me._zstblDeleteOrderTableAdapter
            End Get
            Set
                Me._zstblDeleteOrderTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter replaces any earlier reference without comparing it, so assigning the same
        ''' instance again has no further effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property zstblPreloadFormsTableAdapter() As zstblPreloadFormsTableAdapter
            Get
                Return Me._zstblPreloadFormsTableAdapter
            End Get
            Set
                Me._zstblPreloadFormsTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading this property never creates an adapter; a Nothing result only means none has
        ''' been assigned yet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供事業者TableAdapter() As サービス提供事業者TableAdapter
            Get
                Return Me._サービス提供事業者TableAdapter
            End Get
            Set
                Me._サービス提供事業者TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds a サービス提供票11TableAdapter, whose class below is a bare Component; it is independent
        ''' of the サービス提供票 and サービス提供票Old slots.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供票11TableAdapter() As サービス提供票11TableAdapter
            Get
                Return Me._サービス提供票11TableAdapter
            End Get
            Set
                Me._サービス提供票11TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the Old サービス提供票 adapter; its class below declares no members of its
        ''' own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供票OldTableAdapter() As サービス提供票OldTableAdapter
            Get
                Return Me._サービス提供票OldTableAdapter
            End Get
            Set
                Me._サービス提供票OldTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' No event is raised when this value changes, so code that cached the earlier adapter
        ''' keeps using it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供票TableAdapter() As サービス提供票TableAdapter
            Get
                Return Me._サービス提供票TableAdapter
            End Get
            Set
                Me._サービス提供票TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' データの競合TableAdapter below is an empty Component subclass; the property only stores and
        ''' returns a reference of that type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property データの競合TableAdapter() As データの競合TableAdapter
            Get
                Return Me._データの競合TableAdapter
            End Get
            Set
                Me._データの競合TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain read and write as the other adapter properties; ヘルプ and ヘルプ検索 are kept in
        ''' separate fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ヘルプTableAdapter() As ヘルプTableAdapter
            Get
                Return Me._ヘルプTableAdapter
            End Get
            Set
                Me._ヘルプTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the ヘルプ検索 adapter; its class below adds nothing to Component, so only Component
        ''' members are reachable through it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ヘルプ検索TableAdapter() As ヘルプ検索TableAdapter
            Get
                Return Me._ヘルプ検索TableAdapter
            End Get
            Set
                Me._ヘルプ検索TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning Nothing here simply empties the メールアドレス slot; no other slot is affected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレスTableAdapter() As メールアドレスTableAdapter
            Get
                Return Me._メールアドレスTableAdapter
            End Get
            Set
                Me._メールアドレスTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the 事業者登録 adapter last stored, or Nothing if none was.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業者登録TableAdapter() As 事業者登録TableAdapter
            Get
                Return Me._事業者登録TableAdapter
            End Get
            Set
                Me._事業者登録TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 人名簿TableAdapter below inherits Component with no added members; the value is passed
        ''' through unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 人名簿TableAdapter() As 人名簿TableAdapter
            Get
                Return Me._人名簿TableAdapter
            End Get
            Set
                Me._人名簿TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept apart from 介護の種類TableAdapter; reading or writing one never touches the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護の種類OriginalTableAdapter() As 介護の種類OriginalTableAdapter
            Get
                Return Me._介護の種類OriginalTableAdapter
            End Get
            Set
                Me._介護の種類OriginalTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' The plain 介護の種類 slot; its class below is a bare Component.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護の種類TableAdapter() As 介護の種類TableAdapter
            Get
                Return Me._介護の種類TableAdapter
            End Get
            Set
                Me._介護の種類TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 介護サービスマスタTableAdapter below declares no members, so the property carries a Component of
        ''' that type or Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護サービスマスタTableAdapter() As 介護サービスマスタTableAdapter
            Get
                Return Me._介護サービスマスタTableAdapter
            End Get
            Set
                Me._介護サービスマスタTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 基本情報 adapter of the 介護予防日常生活支援総合事業_介護予防ケアマネジメント group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter
            Get
                Return Me._介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter
            End Get
            Set
                Me._介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 明細情報 adapter of that group; separate from the 住所地特例 variant that follows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter
            Get
                Return Me._介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter
            End Get
            Set
                Me._介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' The 明細情報_住所地特例 variant has its own field, so setting the plain 明細情報 adapter does not
        ''' fill this one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter
            Get
                Return Me._介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter
            End Get
            Set
                Me._介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 集計情報 adapter of the same group; no validation on set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter
            Get
                Return Me._介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter
            End Get
            Set
                Me._介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the 介護予防日常生活支援総合事業請求書情報 adapter as given and returns it unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防日常生活支援総合事業請求書情報TableAdapter() As 介護予防日常生活支援総合事業請求書情報TableAdapter
            Get
                Return Me._介護予防日常生活支援総合事業請求書情報TableAdapter
            End Get
            Set
                Me._介護予防日常生活支援総合事業請求書情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 介護区分TableAdapter below is an empty Component subclass; the getter yields Nothing until
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護区分TableAdapter() As 介護区分TableAdapter
            Get
                Return Me._介護区分TableAdapter
            End Get
            Set
                Me._介護区分TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 介護報酬割引率 adapter; its class below adds nothing beyond Component.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護報酬割引率TableAdapter() As 介護報酬割引率TableAdapter
            Get
                Return Me._介護報酬割引率TableAdapter
            End Get
            Set
                Me._介護報酬割引率TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' The 介護支援事業者 adapter is stored and returned by reference with no side effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護支援事業者TableAdapter() As 介護支援事業者TableAdapter
            Get
                Return Me._介護支援事業者TableAdapter
            End Get
            Set
                Me._介護支援事業者TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 介護給付費単位数サービスコード adapter; a runtime cast check applies if an
        ''' Object-typed value is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護給付費単位数サービスコードTableAdapter() As 介護給付費単位数サービスコードTableAdapter
            Get
                Return Me._介護給付費単位数サービスコードTableAdapter
            End Get
            Set
                Me._介護給付費単位数サービスコードTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 介護給付費請求明細書情報TableAdapter below declares no members; the slot holds such a component or
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護給付費請求明細書情報TableAdapter() As 介護給付費請求明細書情報TableAdapter
            Get
                Return Me._介護給付費請求明細書情報TableAdapter
            End Get
            Set
                Me._介護給付費請求明細書情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 介護給付費請求書別紙情報 adapter, separate from the 介護給付費請求書情報 slot that follows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護給付費請求書別紙情報TableAdapter() As 介護給付費請求書別紙情報TableAdapter
            Get
                Return Me._介護給付費請求書別紙情報TableAdapter
            End Get
            Set
                Me._介護給付費請求書別紙情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the 介護給付費請求書情報 adapter; changing it leaves the 別紙情報 and 明細書情報 slots untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護給付費請求書情報TableAdapter() As 介護給付費請求書情報TableAdapter
            Get
                Return Me._介護給付費請求書情報TableAdapter
            End Get
            Set
                Me._介護給付費請求書情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 介護記録サブ and 介護記録マスタ have separate fields; this one holds only the サブ adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護記録サブTableAdapter() As 介護記録サブTableAdapter
            Get
                Return Me._介護記録サブTableAdapter
            End Get
            Set
                Me._介護記録サブTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 介護記録マスタ adapter; reading returns the same instance each time until the setter
        ''' replaces it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護記録マスタTableAdapter() As 介護記録マスタTableAdapter
            Get
                Return Me._介護記録マスタTableAdapter
            End Get
            Set
                Me._介護記録マスタTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 公費給付 adapter with no validation or notification.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費給付TableAdapter() As 公費給付TableAdapter
            Get
                Return Me._公費給付TableAdapter
            End Get
            Set
                Me._公費給付TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the 共通項目 adapter exactly as assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 共通項目TableAdapter() As 共通項目TableAdapter
            Get
                Return Me._共通項目TableAdapter
            End Get
            Set
                Me._共通項目TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 利用者負担段階区分 adapter; Nothing is accepted and simply empties the slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担段階区分TableAdapter() As 利用者負担段階区分TableAdapter
            Get
                Return Me._利用者負担段階区分TableAdapter
            End Get
            Set
                Me._利用者負担段階区分TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 刻み数TableAdapter below is a bare Component subclass; only Component members are reachable
        ''' through this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 刻み数TableAdapter() As 刻み数TableAdapter
            Get
                Return Me._刻み数TableAdapter
            End Get
            Set
                Me._刻み数TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 区分支給限度基準額 adapter, separate from the 種類支給限度基準額 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分支給限度基準額TableAdapter() As 区分支給限度基準額TableAdapter
            Get
                Return Me._区分支給限度基準額TableAdapter
            End Get
            Set
                Me._区分支給限度基準額TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the 地域区分 adapter; no link to the 級地区分 slots exists here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域区分TableAdapter() As 地域区分TableAdapter
            Get
                Return Me._地域区分TableAdapter
            End Get
            Set
                Me._地域区分TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 基本情報 adapter, distinct from the 介護予防 group's 基本情報 slot above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 基本情報TableAdapter() As 基本情報TableAdapter
            Get
                Return Me._基本情報TableAdapter
            End Get
            Set
                Me._基本情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 大正年号TableAdapter below adds no members to Component; 明治年号 and 昭和年号 have their own slots.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 大正年号TableAdapter() As 大正年号TableAdapter
            Get
                Return Me._大正年号TableAdapter
            End Get
            Set
                Me._大正年号TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 実施年月TableAdapter below is empty beyond Component; the property passes its reference
        ''' through.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月TableAdapter() As 実施年月TableAdapter
            Get
                Return Me._実施年月TableAdapter
            End Get
            Set
                Me._実施年月TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 居住環境 adapter, whose class below declares no members of its own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居住環境TableAdapter() As 居住環境TableAdapter
            Get
                Return Me._居住環境TableAdapter
            End Get
            Set
                Me._居住環境TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 帳票一覧1TableAdapter below is a bare Component subclass; it is not interchangeable with
        ''' 帳票一覧TableAdapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 帳票一覧1TableAdapter() As 帳票一覧1TableAdapter
            Get
                Return Me._帳票一覧1TableAdapter
            End Get
            Set
                Me._帳票一覧1TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the plain 帳票一覧 adapter; its setter does not affect the 帳票一覧1 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 帳票一覧TableAdapter() As 帳票一覧TableAdapter
            Get
                Return Me._帳票一覧TableAdapter
            End Get
            Set
                Me._帳票一覧TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 性別TableAdapter below inherits Component only; the getter returns Nothing until set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別TableAdapter() As 性別TableAdapter
            Get
                Return Me._性別TableAdapter
            End Get
            Set
                Me._性別TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 明治年号 adapter; its class below adds nothing to Component.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 明治年号TableAdapter() As 明治年号TableAdapter
            Get
                Return Me._明治年号TableAdapter
            End Get
            Set
                Me._明治年号TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 明細情報 adapter, separate from the 介護予防 group's 明細情報 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 明細情報TableAdapter() As 明細情報TableAdapter
            Get
                Return Me._明細情報TableAdapter
            End Get
            Set
                Me._明細情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 昭和年号TableAdapter below is an empty Component subclass stored here by reference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 昭和年号TableAdapter() As 昭和年号TableAdapter
            Get
                Return Me._昭和年号TableAdapter
            End Get
            Set
                Me._昭和年号TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 時間帯TableAdapter below declares no members; the property only stores and returns it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 時間帯TableAdapter() As 時間帯TableAdapter
            Get
                Return Me._時間帯TableAdapter
            End Get
            Set
                Me._時間帯TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 様式第一 adapter; each 様式 form has its own independent field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第一TableAdapter() As 様式第一TableAdapter
            Get
                Return Me._様式第一TableAdapter
            End Get
            Set
                Me._様式第一TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the current 様式第七 adapter, apart from 様式第七_Old.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第七TableAdapter() As 様式第七TableAdapter
            Get
                Return Me._様式第七TableAdapter
            End Get
            Set
                Me._様式第七TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 様式第七_OldTableAdapter below is a bare Component subclass; setting it leaves
        ''' 様式第七TableAdapter as it was.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第七_OldTableAdapter() As 様式第七_OldTableAdapter
            Get
                Return Me._様式第七_OldTableAdapter
            End Get
            Set
                Me._様式第七_OldTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 様式第七の三 adapter, separate from 様式第七の二 and its _Old variant.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第七の三TableAdapter() As 様式第七の三TableAdapter
            Get
                Return Me._様式第七の三TableAdapter
            End Get
            Set
                Me._様式第七の三TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the current 様式第七の二 adapter with no validation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第七の二TableAdapter() As 様式第七の二TableAdapter
            Get
                Return Me._様式第七の二TableAdapter
            End Get
            Set
                Me._様式第七の二TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 様式第七の二_OldTableAdapter below adds no members to Component; the property passes the
        ''' reference through.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第七の二_OldTableAdapter() As 様式第七の二_OldTableAdapter
            Get
                Return Me._様式第七の二_OldTableAdapter
            End Get
            Set
                Me._様式第七の二_OldTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 様式第三 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第三TableAdapter() As 様式第三TableAdapter
            Get
                Return Me._様式第三TableAdapter
            End Get
            Set
                Me._様式第三TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 様式第九 adapter; returns Nothing until assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第九TableAdapter() As 様式第九TableAdapter
            Get
                Return Me._様式第九TableAdapter
            End Get
            Set
                Me._様式第九TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 様式第二 adapter, independent of 様式第二の三.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第二TableAdapter() As 様式第二TableAdapter
            Get
                Return Me._様式第二TableAdapter
            End Get
            Set
                Me._様式第二TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 様式第二の三 adapter; setting it does not touch 様式第二.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第二の三TableAdapter() As 様式第二の三TableAdapter
            Get
                Return Me._様式第二の三TableAdapter
            End Get
            Set
                Me._様式第二の三TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 様式第五 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第五TableAdapter() As 様式第五TableAdapter
            Get
                Return Me._様式第五TableAdapter
            End Get
            Set
                Me._様式第五TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 様式第八 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第八TableAdapter() As 様式第八TableAdapter
            Get
                Return Me._様式第八TableAdapter
            End Get
            Set
                Me._様式第八TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 様式第六 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第六TableAdapter() As 様式第六TableAdapter
            Get
                Return Me._様式第六TableAdapter
            End Get
            Set
                Me._様式第六TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 様式第十 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第十TableAdapter() As 様式第十TableAdapter
            Get
                Return Me._様式第十TableAdapter
            End Get
            Set
                Me._様式第十TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 様式第四 adapter, the last of the 様式 slots.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 様式第四TableAdapter() As 様式第四TableAdapter
            Get
                Return Me._様式第四TableAdapter
            End Get
            Set
                Me._様式第四TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the 特定入所者介護サービス費用情報 adapter exactly as assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定入所者介護サービス費用情報TableAdapter() As 特定入所者介護サービス費用情報TableAdapter
            Get
                Return Me._特定入所者介護サービス費用情報TableAdapter
            End Get
            Set
                Me._特定入所者介護サービス費用情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 特定診療費1TableAdapter below is a bare Component subclass, separate from the plain 特定診療費
        ''' slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療費1TableAdapter() As 特定診療費1TableAdapter
            Get
                Return Me._特定診療費1TableAdapter
            End Get
            Set
                Me._特定診療費1TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the plain 特定診療費 adapter; the 1, _特別療養費情報 and 情報 variants are elsewhere in this
        ''' class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療費TableAdapter() As 特定診療費TableAdapter
            Get
                Return Me._特定診療費TableAdapter
            End Get
            Set
                Me._特定診療費TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 特定診療費_特別療養費情報 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療費_特別療養費情報TableAdapter() As 特定診療費_特別療養費情報TableAdapter
            Get
                Return Me._特定診療費_特別療養費情報TableAdapter
            End Get
            Set
                Me._特定診療費_特別療養費情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 特定診療費情報TableAdapter below declares no members beyond Component.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療費情報TableAdapter() As 特定診療費情報TableAdapter
            Get
                Return Me._特定診療費情報TableAdapter
            End Get
            Set
                Me._特定診療費情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the 社会福祉法人軽減額情報 adapter with no side effect.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 社会福祉法人軽減額情報TableAdapter() As 社会福祉法人軽減額情報TableAdapter
            Get
                Return Me._社会福祉法人軽減額情報TableAdapter
            End Get
            Set
                Me._社会福祉法人軽減額情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 種類支給限度基準額 adapter, separate from 種類支給限度額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度基準額TableAdapter() As 種類支給限度基準額TableAdapter
            Get
                Return Me._種類支給限度基準額TableAdapter
            End Get
            Set
                Me._種類支給限度基準額TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 種類支給限度額TableAdapter below is an empty Component subclass; it does not share a slot with
        ''' 種類支給限度基準額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額TableAdapter() As 種類支給限度額TableAdapter
            Get
                Return Me._種類支給限度額TableAdapter
            End Get
            Set
                Me._種類支給限度額TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 級地区分1 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級地区分1TableAdapter() As 級地区分1TableAdapter
            Get
                Return Me._級地区分1TableAdapter
            End Get
            Set
                Me._級地区分1TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 級地区分2TableAdapter below adds nothing to Component; the property stores and returns it
        ''' unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級地区分2TableAdapter() As 級地区分2TableAdapter
            Get
                Return Me._級地区分2TableAdapter
            End Get
            Set
                Me._級地区分2TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the plain 級地区分 adapter, independent of the 1 and 2 variants.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級地区分TableAdapter() As 級地区分TableAdapter
            Get
                Return Me._級地区分TableAdapter
            End Get
            Set
                Me._級地区分TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 級地区分別単位単価 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級地区分別単位単価TableAdapter() As 級地区分別単位単価TableAdapter
            Get
                Return Me._級地区分別単位単価TableAdapter
            End Get
            Set
                Me._級地区分別単位単価TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 給付管理票情報TableAdapter below is a bare Component subclass stored here by reference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付管理票情報TableAdapter() As 給付管理票情報TableAdapter
            Get
                Return Me._給付管理票情報TableAdapter
            End Get
            Set
                Me._給付管理票情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 給付管理票総括票情報TableAdapter below declares no members; kept apart from the 給付管理票情報 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付管理票総括票情報TableAdapter() As 給付管理票総括票情報TableAdapter
            Get
                Return Me._給付管理票総括票情報TableAdapter
            End Get
            Set
                Me._給付管理票総括票情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 緊急時施設療養情報 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時施設療養情報TableAdapter() As 緊急時施設療養情報TableAdapter
            Get
                Return Me._緊急時施設療養情報TableAdapter
            End Get
            Set
                Me._緊急時施設療養情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 編集対象TableAdapter below inherits Component only; returns Nothing until assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 編集対象TableAdapter() As 編集対象TableAdapter
            Get
                Return Me._編集対象TableAdapter
            End Get
            Set
                Me._編集対象TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 自費支出記録TableAdapter below adds no members; the value passes through untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 自費支出記録TableAdapter() As 自費支出記録TableAdapter
            Get
                Return Me._自費支出記録TableAdapter
            End Get
            Set
                Me._自費支出記録TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 請求書 adapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求書TableAdapter() As 請求書TableAdapter
            Get
                Return Me._請求書TableAdapter
            End Get
            Set
                Me._請求書TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 貼り付けエラーTableAdapter below is an empty Component subclass held by reference.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 貼り付けエラーTableAdapter() As 貼り付けエラーTableAdapter
            Get
                Return Me._貼り付けエラーTableAdapter
            End Get
            Set
                Me._貼り付けエラーTableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 郵便番号TableAdapter below declares no members; separate from the YUBIN and ZIPJIS slots.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 郵便番号TableAdapter() As 郵便番号TableAdapter
            Get
                Return Me._郵便番号TableAdapter
            End Get
            Set
                Me._郵便番号TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the 集計情報 adapter, distinct from the 介護予防 group's 集計情報 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 集計情報TableAdapter() As 集計情報TableAdapter
            Get
                Return Me._集計情報TableAdapter
            End Get
            Set
                Me._集計情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' 食事費用TableAdapter below is a bare Component subclass; setting it does not fill
        ''' 食事費用情報TableAdapter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 食事費用TableAdapter() As 食事費用TableAdapter
            Get
                Return Me._食事費用TableAdapter
            End Get
            Set
                Me._食事費用TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the 食事費用情報 adapter, the last adapter slot in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 食事費用情報TableAdapter() As 食事費用情報TableAdapter
            Get
                Return Me._食事費用情報TableAdapter
            End Get
            Set
                Me._食事費用情報TableAdapter = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only stores and returns the flag; nothing in this class reads it, so its effect depends
        ''' entirely on the code that consults it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                ' Returns False if the setter has never run.
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property
        
        '''<summary>
        '''Update Order Option
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Enum UpdateOrderOption
            
            ''' <summary>
            ''' The default, since an UpdateOrderOption field left unset holds 0; the member name
            ''' lists insert, update, delete in that order.
            ''' </summary>
            InsertUpdateDelete = 0
            
            ''' <summary>
            ''' The alternative, value 1, whose name puts updates before inserts and leaves deletes
            ''' last.
            ''' </summary>
            UpdateInsertDelete = 1
        End Enum
    End Class
    
    '''<summary>
    '''TableAdapter of table Login. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class LoginTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table Switchboard Items. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class Switchboard_ItemsTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table YUBIN. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class YUBINTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table ZIPJIS. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ZIPJISTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table zstblDeleteOrder. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class zstblDeleteOrderTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table サービス提供票11. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class サービス提供票11TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table サービス提供票Old. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class サービス提供票OldTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table データの競合. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class データの競合TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table ヘルプ. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ヘルプTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table ヘルプ検索. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class ヘルプ検索TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table メールアドレス. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class メールアドレスTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 人名簿. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 人名簿TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 介護の種類Original. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 介護の種類OriginalTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 介護の種類. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 介護の種類TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 介護サービスマスタ. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 介護サービスマスタTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 介護区分. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 介護区分TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 介護報酬割引率. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 介護報酬割引率TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 介護給付費請求明細書情報. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 介護給付費請求明細書情報TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 刻み数. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 刻み数TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 大正年号. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 大正年号TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 実施年月. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 実施年月TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 居住環境. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 居住環境TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 帳票一覧1. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 帳票一覧1TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 性別. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 性別TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 明治年号. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 明治年号TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 昭和年号. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 昭和年号TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 時間帯. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 時間帯TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 様式第七_Old. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 様式第七_OldTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 様式第七の二_Old. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 様式第七の二_OldTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 特定診療費1. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 特定診療費1TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 特定診療費情報. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 特定診療費情報TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 種類支給限度額. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 種類支給限度額TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 級地区分2. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 級地区分2TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 給付管理票情報. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 給付管理票情報TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 給付管理票総括票情報. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 給付管理票総括票情報TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 編集対象. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 編集対象TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 自費支出記録. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 自費支出記録TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 貼り付けエラー. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 貼り付けエラーTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 郵便番号. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 郵便番号TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
    '''<summary>
    '''TableAdapter of table 食事費用. The program only hands it to the TableAdapterManager (as Nothing),
    '''so it holds no commands.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Partial Public Class 食事費用TableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class
    
End Namespace
