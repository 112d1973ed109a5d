' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' the DataSet class that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Each table accessor carries the same four attributes. The debugger steps over it,
    ''' Browsable(false) hides it from the designer's property browser, and
    ''' DesignerSerializationVisibility.Content makes the designer serialize the table's contents
    ''' instead of trying to assign this read-only property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 事業者登録() As 事業者登録DataTable
        Get
            ' Returns the field directly. There is no lookup in the Tables collection by name, so
            ' the result is whatever table table事業者登録 refers to at that moment.
            Return Me.table事業者登録
        End Get
    End Property
    
    ''' <summary>
    ''' 級地区分 and 級地区分1 below are separate accessors with their own fields and DataTable types; rows
    ''' added through one are not visible through the other.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 級地区分() As 級地区分DataTable
        Get
            Return Me.table級地区分
        End Get
    End Property
    
    ''' <summary>
    ''' The trailing 1 belongs to the property, the field table級地区分1 and the type 級地区分1DataTable
    ''' alike, so code must use this exact name to reach that table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 級地区分1() As 級地区分1DataTable
        Get
            Return Me.table級地区分1
        End Get
    End Property
    
    ''' <summary>
    ''' The backing field is the property name with the prefix table, here table地域区分. Every accessor
    ''' in this class follows that rule except _特定診療費_特別療養費情報.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 地域区分() As 地域区分DataTable
        Get
            Return Me.table地域区分
        End Get
    End Property
    
    ''' <summary>
    ''' 区分支給限度基準額 is a different table from 種類支給限度基準額 further down, and each has its own field and
    ''' type.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 区分支給限度基準額() As 区分支給限度基準額DataTable
        Get
            Return Me.table区分支給限度基準額
        End Get
    End Property
    
    ''' <summary>
    ''' 介護記録サブ and 介護記録マスタ are independent accessors; these getters do not link their rows in any
    ''' way.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護記録サブ() As 介護記録サブDataTable
        Get
            Return Me.table介護記録サブ
        End Get
    End Property
    
    ''' <summary>
    ''' There is no setter: callers change the rows of 介護記録マスタ, never which table the property
    ''' returns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護記録マスタ() As 介護記録マスタDataTable
        Get
            Return Me.table介護記録マスタ
        End Get
    End Property
    
    ''' <summary>
    ''' Entry point to table 介護給付費請求書情報, the same DataTable type that 介護給付費請求書情報Row casts its owning
    ''' table to when it is constructed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護給付費請求書情報() As 介護給付費請求書情報DataTable
        Get
            Return Me.table介護給付費請求書情報
        End Get
    End Property
    
    ''' <summary>
    ''' Entry point to table 介護給付費請求書別紙情報, whose row type exposes text columns that throw
    ''' StrongTypingException when read while DBNull.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護給付費請求書別紙情報() As 介護給付費請求書別紙情報DataTable
        Get
            Return Me.table介護給付費請求書別紙情報
        End Get
    End Property
    
    ''' <summary>
    ''' The getter neither creates nor fills table介護給付費単位数サービスコード; it only hands it out.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護給付費単位数サービスコード() As 介護給付費単位数サービスコードDataTable
        Get
            Return Me.table介護給付費単位数サービスコード
        End Get
    End Property
    
    ''' <summary>
    ''' At this level 介護支援事業者 is unrelated to 事業者登録 at the top: it has a separate property, field
    ''' and DataTable type.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護支援事業者() As 介護支援事業者DataTable
        Get
            Return Me.table介護支援事業者
        End Get
    End Property
    
    ''' <summary>
    ''' First of four tables that share the prefix 介護予防日常生活支援総合事業_介護予防ケアマネジメント_ and differ only by
    ''' suffix. This 基本情報 variant is not the plain 基本情報 accessor further down.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable
        Get
            Return Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報
        End Get
    End Property
    
    ''' <summary>
    ''' 集計情報 variant of that group; the unprefixed 集計情報 accessor later returns a different table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable
        Get
            Return Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報
        End Get
    End Property
    
    ''' <summary>
    ''' 明細情報 variant, distinct both from the plain 明細情報 table and from the 住所地特例 variant that
    ''' follows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報DataTable
        Get
            Return Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報
        End Get
    End Property
    
    ''' <summary>
    ''' 明細情報_住所地特例 variant. The property, field and type all carry the full suffix, so dropping
    ''' _住所地特例 from the name reaches the 明細情報 variant instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable
        Get
            Return Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例
        End Get
    End Property
    
    ''' <summary>
    ''' Despite the shared 介護予防日常生活支援総合事業 prefix, this name lacks the _介護予防ケアマネジメント_ segment and is
    ''' not one of the four tables above.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 介護予防日常生活支援総合事業請求書情報() As 介護予防日常生活支援総合事業請求書情報DataTable
        Get
            Return Me.table介護予防日常生活支援総合事業請求書情報
        End Get
    End Property
    
    ''' <summary>
    ''' The plain 基本情報 table backed by table基本情報, separate from the 介護予防 variant.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 基本情報() As 基本情報DataTable
        Get
            Return Me.table基本情報
        End Get
    End Property
    
    ''' <summary>
    ''' Repeated calls return whatever table共通項目 holds when called; the getter caches nothing of its
    ''' own.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 共通項目() As 共通項目DataTable
        Get
            Return Me.table共通項目
        End Get
    End Property
    
    ''' <summary>
    ''' Because the property is read-only, callers can clear or refill table緊急時施設療養情報 but cannot
    ''' replace it through this accessor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 緊急時施設療養情報() As 緊急時施設療養情報DataTable
        Get
            Return Me.table緊急時施設療養情報
        End Get
    End Property
    
    ''' <summary>
    ''' Accessor for 公費給付. Like the rest, it holds no logic beyond returning its field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 公費給付() As 公費給付DataTable
        Get
            Return Me.table公費給付
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 社会福祉法人軽減額情報() As 社会福祉法人軽減額情報DataTable
        Get
            Return Me.table社会福祉法人軽減額情報
        End Get
    End Property
    
    ''' <summary>
    ''' 種類支給限度基準額 is the counterpart name to 区分支給限度基準額 above, and the two accessors return different
    ''' tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 種類支給限度基準額() As 種類支給限度基準額DataTable
        Get
            Return Me.table種類支給限度基準額
        End Get
    End Property
    
    ''' <summary>
    ''' The plain 集計情報 table, not the 介護予防 集計情報 variant listed earlier.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 集計情報() As 集計情報DataTable
        Get
            Return Me.table集計情報
        End Get
    End Property
    
    ''' <summary>
    ''' Nothing here checks whether table食事費用情報 has any rows; an empty table is returned just the
    ''' same.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 食事費用情報() As 食事費用情報DataTable
        Get
            Return Me.table食事費用情報
        End Get
    End Property
    
    ''' <summary>
    ''' 請求書 is a table separate from 介護給付費請求書情報 and from 介護予防日常生活支援総合事業請求書情報, each of which has its
    ''' own accessor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 請求書() As 請求書DataTable
        Get
            Return Me.table請求書
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 帳票一覧() As 帳票一覧DataTable
        Get
            Return Me.table帳票一覧
        End Get
    End Property
    
    ''' <summary>
    ''' 特定診療費 and _特定診療費_特別療養費情報 below are two different tables; the second is not reached through
    ''' this one.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 特定診療費() As 特定診療費DataTable
        Get
            Return Me.table特定診療費
        End Get
    End Property
    
    ''' <summary>
    ''' The only accessor whose name starts with an underscore, and its type name
    ''' _特定診療費_特別療養費情報DataTable keeps that underscore too.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _特定診療費_特別療養費情報() As _特定診療費_特別療養費情報DataTable
        Get
            ' Here the underscore moves in front of the prefix: the field is _table特定診療費_特別療養費情報,
            ' not table_特定診療費_特別療養費情報.
            Return Me._table特定診療費_特別療養費情報
        End Get
    End Property
    
    ''' <summary>
    ''' 特定入所者介護サービス費用情報 is its own table. The 特定入所者介護サービス費等 columns of 介護給付費請求書情報 live on that other
    ''' table's rows, not here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 特定入所者介護サービス費用情報() As 特定入所者介護サービス費用情報DataTable
        Get
            Return Me.table特定入所者介護サービス費用情報
        End Get
    End Property
    
    ''' <summary>
    ''' The plain 明細情報 table, distinct from the 介護予防 明細情報 variants earlier in the class.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 明細情報() As 明細情報DataTable
        Get
            Return Me.table明細情報
        End Get
    End Property
    
    ''' <summary>
    ''' The 様式 accessors are not in form-number order: 様式第一 is followed by 第九, 第五, 第三, 第四, 第七, 第七の三,
    ''' 第七の二, 第十, 第二, 第二の三, 第八 and 第六. Look each one up by name rather than by position.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第一() As 様式第一DataTable
        Get
            Return Me.table様式第一
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第九() As 様式第九DataTable
        Get
            Return Me.table様式第九
        End Get
    End Property
    
    ''' <summary>
    ''' Each form has its own field and DataTable type, and none of these getters share state.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第五() As 様式第五DataTable
        Get
            Return Me.table様式第五
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第三() As 様式第三DataTable
        Get
            Return Me.table様式第三
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第四() As 様式第四DataTable
        Get
            Return Me.table様式第四
        End Get
    End Property
    
    ''' <summary>
    ''' 様式第七 is separate from its variants 様式第七の二 and 様式第七の三, which have their own accessors below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第七() As 様式第七DataTable
        Get
            Return Me.table様式第七
        End Get
    End Property
    
    ''' <summary>
    ''' 様式第七の三 comes before 様式第七の二 in this listing; both are tables distinct from 様式第七.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第七の三() As 様式第七の三DataTable
        Get
            Return Me.table様式第七の三
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第七の二() As 様式第七の二DataTable
        Get
            Return Me.table様式第七の二
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第十() As 様式第十DataTable
        Get
            Return Me.table様式第十
        End Get
    End Property
    
    ''' <summary>
    ''' 様式第二 is separate from 様式第二の三, which follows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第二() As 様式第二DataTable
        Get
            Return Me.table様式第二
        End Get
    End Property
    
    ''' <summary>
    ''' The の三 suffix appears in the property, field and type names alike.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第二の三() As 様式第二の三DataTable
        Get
            Return Me.table様式第二の三
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第八() As 様式第八DataTable
        Get
            Return Me.table様式第八
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 様式第六() As 様式第六DataTable
        Get
            Return Me.table様式第六
        End Get
    End Property
    
    ''' <summary>
    ''' Last table accessor. Like all the others, it returns its field with no lookup or creation.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property 利用者負担段階区分() As 利用者負担段階区分DataTable
        Get
            Return Me.table利用者負担段階区分
        End Get
    End Property
    
    ''' <summary>
    ''' Has the CollectionChangeEventHandler signature. Only a Remove reported to it leads to
    ''' InitVars; Add and Refresh are ignored.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' e.Element, the item that changed, is not inspected, so every removal triggers the same
        ' step whichever item was removed.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' The handler runs synchronously within the raised event, so InitVars completes before
            ' the code that removed the item continues.
            Me.InitVars
        End If
    End Sub
    
End Class
