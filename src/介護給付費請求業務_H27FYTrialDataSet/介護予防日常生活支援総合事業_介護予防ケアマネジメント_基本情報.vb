' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handler signature for row-change events on this table. A subscriber receives the sender and
    ''' an event-argument object that carries the affected row and the DataRowAction that describes
    ''' what happened to it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報RowChangeEventHandler(ByVal sender As Object, ByVal e As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row this event refers to. Only the constructor assigns it, and Row exposes it
        ''' read-only, so the value is fixed for the life of the event object.
        ''' </summary>
        Private eventRow As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row
        
        ''' <summary>
        ''' The DataRowAction that goes with eventRow. It is stored beside the row so a handler gets
        ''' both from one argument.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row, ByVal action As Global.System.Data.DataRowAction)
            ' EventArgs offers only a parameterless constructor, so the base call passes nothing.
            ' The two fields below are the only state this class adds.
            MyBase.New
            ' DataRow is a class, so this stores a reference. A handler reading Row sees the live
            ' row, including any edits made after the event was raised, not a copy taken at this
            ' moment.
            Me.eventRow = row
            ' The action is not validated. Whatever DataRowAction value the caller passes,
            ' including a combination of flag values, comes back unchanged from Action.
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row
            Get
                ' Returns the stored reference as is. It is Nothing only when the constructor was
                ' given Nothing.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns exactly the value passed to the constructor; nothing here changes it.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable
        
        ''' <summary>
        ''' This is the first of 57 private DataColumn fields, ending with
        ''' column合計情報公費3特定入所者介護サービス費等請求額. Each field has one read-only property below that hands
        ''' out the same reference, so callers can index rows by column object instead of by name
        ''' string.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Like every column field in this class, this starts as Nothing in VB. The matching
        ''' property returns whatever the field holds at the moment it is read, without any lookup
        ''' or check.
        ''' </summary>
        Private column交換情報識別番号 As Global.System.Data.DataColumn
        
        Private columnレコード種別コード As Global.System.Data.DataColumn
        
        Private columnサービス提供年月 As Global.System.Data.DataColumn
        
        Private column事業所番号 As Global.System.Data.DataColumn
        
        Private column証記載保険所番号 As Global.System.Data.DataColumn
        
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Start of three parallel groups numbered 1, 2 and 3, each with a 負担者番号 field followed by
        ''' a 受給者番号 field. The same 1-to-3 numbering recurs in the 給付率 fields and the 合計情報 block
        ''' further down.
        ''' </summary>
        Private column公費1負担者番号 As Global.System.Data.DataColumn
        
        Private column公費1受給者番号 As Global.System.Data.DataColumn
        
        Private column公費2負担者番号 As Global.System.Data.DataColumn
        
        Private column公費2受給者番号 As Global.System.Data.DataColumn
        
        Private column公費3負担者番号 As Global.System.Data.DataColumn
        
        Private column公費3受給者番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Only the column object is held here. The DataColumn's DataType decides how values in
        ''' this column are stored, and nothing in this class converts or checks dates.
        ''' </summary>
        Private column生年月日 As Global.System.Data.DataColumn
        
        Private column性別コード As Global.System.Data.DataColumn
        
        Private column要介護状態区分コード As Global.System.Data.DataColumn
        
        Private column級措置入所者特例コード As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 認定有効期間_開始 and the 認定有効期間_終了 field below are two independent columns. Nothing in this
        ''' class relates them, so no ordering between a start value and an end value is enforced
        ''' here.
        ''' </summary>
        Private column認定有効期間_開始 As Global.System.Data.DataColumn
        
        Private column認定有効期間_終了 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 居宅サービス計画 pair, this field and the next, is declared next to the 開始年月日 and 中止年月日
        ''' fields. All four are plain column references with no link between them in this class.
        ''' </summary>
        Private column居宅サービス計画作成区分コード As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所番号_居宅介護支援事業所 As Global.System.Data.DataColumn
        
        Private column開始年月日 As Global.System.Data.DataColumn
        
        Private column中止年月日 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This is the only column field whose name begins with an underscore. Its property,
        ''' _中止理由_入所前の状況コードColumn, keeps the leading underscore, so any code that refers to it must
        ''' use that exact spelling.
        ''' </summary>
        Private _column中止理由_入所前の状況コード As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 入所_院 and 退所_院 fields, this one through column退所_院後の状態コード, hold column objects only.
        ''' No day counting or date comparison happens in this class.
        ''' </summary>
        Private column入所_院年月日 As Global.System.Data.DataColumn
        
        Private column退所_院年月日 As Global.System.Data.DataColumn
        
        Private column入所_院実日数 As Global.System.Data.DataColumn
        
        Private column外泊日数 As Global.System.Data.DataColumn
        
        Private column退所_院後の状態コード As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' 保険給付率 here and the 公費1給付率, 公費2給付率 and 公費3給付率 fields below are column references only. No
        ''' rate arithmetic is performed anywhere in this class.
        ''' </summary>
        Private column保険給付率 As Global.System.Data.DataColumn
        
        Private column公費1給付率 As Global.System.Data.DataColumn
        
        Private column公費2給付率 As Global.System.Data.DataColumn
        
        Private column公費3給付率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Start of the 合計情報 block, which holds 24 fields: six for 事業, then six each for 公費1, 公費2
        ''' and 公費3, in the same order within each set. The one difference is that the 事業 set has
        ''' 利用者負担額 where each 公費 set has 本人負担額.
        ''' </summary>
        Private column合計情報事業サービス単位数 As Global.System.Data.DataColumn
        
        Private column合計情報事業請求額 As Global.System.Data.DataColumn
        
        Private column合計情報事業利用者負担額 As Global.System.Data.DataColumn
        
        Private column合計情報事業緊急時施設療養費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報事業特定診療費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報事業特定入所者介護サービス費等請求額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' First of the six 公費1 totals. They run in the same order as the 事業 totals above: サービス単位数,
        ''' 請求額, 本人負担額, 緊急時施設療養費請求額, 特定診療費請求額 and 特定入所者介護サービス費等請求額.
        ''' </summary>
        Private column合計情報公費1サービス単位数 As Global.System.Data.DataColumn
        
        Private column合計情報公費1請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1本人負担額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1緊急時施設療養費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1特定診療費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費1特定入所者介護サービス費等請求額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 公費2 totals repeat the 公費1 order field for field, so the n-th field of each set lines
        ''' up with the n-th field of the others.
        ''' </summary>
        Private column合計情報公費2サービス単位数 As Global.System.Data.DataColumn
        
        Private column合計情報公費2請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2本人負担額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2緊急時施設療養費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2特定診療費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費2特定入所者介護サービス費等請求額 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 公費3 totals complete the block. This set's last field is also the last of the 57
        ''' column fields declared in this class.
        ''' </summary>
        Private column合計情報公費3サービス単位数 As Global.System.Data.DataColumn
        
        Private column合計情報公費3請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3本人負担額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3緊急時施設療養費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3特定診療費請求額 As Global.System.Data.DataColumn
        
        Private column合計情報公費3特定入所者介護サービス費等請求額 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            ' DataTable's parameterless constructor leaves the table unnamed. TableName is
            ' therefore assigned before BeginInit, so the table already carries its final name
            ' while initialization runs.
            MyBase.New
            Me.TableName = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報"
            ' BeginInit and EndInit are DataTable's ISupportInitialize pair, and the table defers
            ' part of its setup until EndInit. The three calls are not wrapped in Try/Finally, so
            ' if InitClass throws, EndInit is never reached and the exception propagates out of
            ' this constructor.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Friend constructor that builds the typed table from an existing DataTable's
            ' table-level settings. It copies name, case rule, locale, namespace, prefix and
            ' capacity. It does not copy columns or rows, and it assigns none of the column
            ' fields.
            MyBase.New
            ' The name is copied without any comparison, so the new table always carries the
            ' source table's name.
            Me.TableName = table.TableName
            ' table.DataSet is dereferenced here, so the source table must belong to a DataSet; a
            ' standalone table causes a NullReferenceException. A DataTable whose CaseSensitive
            ' was never set takes the value from its DataSet. For that reason the value is written
            ' only when it differs: source False with DataSet False writes nothing, while source
            ' True with DataSet False sets True explicitly.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString text, which is the culture name. Two tables
            ' whose cultures share a name count as equal and nothing is copied. Only a different
            ' name causes the source Locale to be set explicitly on the new table.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule as CaseSensitive and Locale. It is assigned only
            ' when the source table's value differs from its DataSet's, so otherwise the new table
            ' keeps what it would inherit from whichever DataSet it joins.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without comparison. MinimumCapacity only sizes
            ' the initial row storage and does not limit how many rows the table can hold.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                ' Every Column property in this class follows this pattern: a direct field read
                ' with no name lookup. It cannot throw, but it yields Nothing if the field was
                ' never assigned.
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 交換情報識別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交換情報識別番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property レコード種別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnレコード種別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス提供年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス提供年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 証記載保険所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column証記載保険所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column性別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 級措置入所者特例コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column級措置入所者特例コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間_開始Column() As Global.System.Data.DataColumn
            Get
                ' The start and end columns of 認定有効期間 are exposed separately. Any code comparing
                ' the two periods has to fetch both and decide the ordering itself.
                Return Me.column認定有効期間_開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間_終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間_終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画作成区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画作成区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画事業所番号_居宅介護支援事業所Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画事業所番号_居宅介護支援事業所
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 開始年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column開始年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 中止年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column中止年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _中止理由_入所前の状況コードColumn() As Global.System.Data.DataColumn
            Get
                ' The getter reads the underscore-prefixed field. Both the property name and the
                ' field name start with "_", unlike every other column in this table.
                Return Me._column中止理由_入所前の状況コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所_院年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所_院年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 退所_院年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退所_院年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所_院実日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所_院実日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 外泊日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column外泊日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 退所_院後の状態コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column退所_院後の状態コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3給付率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報事業サービス単位数Column() As Global.System.Data.DataColumn
            Get
                ' First getter of the 合計情報 block. Its 24 properties mirror the field order above,
                ' 事業 first and then 公費1 through 公費3.
                Return Me.column合計情報事業サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報事業請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報事業請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報事業利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報事業利用者負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報事業緊急時施設療養費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報事業緊急時施設療養費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報事業特定診療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報事業特定診療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報事業特定入所者介護サービス費等請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報事業特定入所者介護サービス費等請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1緊急時施設療養費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1緊急時施設療養費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1特定診療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1特定診療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費1特定入所者介護サービス費等請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費1特定入所者介護サービス費等請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2緊急時施設療養費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2緊急時施設療養費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2特定診療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2特定診療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費2特定入所者介護サービス費等請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費2特定入所者介護サービス費等請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3緊急時施設療養費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3緊急時施設療養費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3特定診療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column合計情報公費3特定診療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 合計情報公費3特定入所者介護サービス費等請求額Column() As Global.System.Data.DataColumn
            Get
                ' The last of the 57 Column properties. Like the others, it returns the field
                ' reference and does no other work.
                Return Me.column合計情報公費3特定入所者介護サービス費等請求額
            End Get
        End Property
        
    End Class
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row
        
        ''' <summary>
        ''' The constructor is Friend, so code outside the assembly cannot call it directly. Rows
        ''' are obtained from the table, which supplies the DataRowBuilder when a new row is
        ''' created.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base DataRow constructor attaches the row to the table that owns the builder.
            ' That is why Me.Table is already set on the next line.
            MyBase.New(rb)
            ' The owning table is cast to the typed table and the result is stored. The cast
            ' succeeds only when the builder came from an instance of
            ' 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable; any other table raises
            ' InvalidCastException here.
            Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報 = CType(Me.Table,介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報DataTable)
        End Sub
        
    End Class
    
End Class
