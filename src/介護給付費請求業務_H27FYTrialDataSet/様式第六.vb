' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第六 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第六RowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第六RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第六RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row this event is about. It is assigned only in the constructor and never
        ''' changed, so Row returns the same instance for the life of the argument.
        ''' </summary>
        Private eventRow As 様式第六Row
        
        ''' <summary>
        ''' Holds what happened to the row. DataRowAction is a flags enum whose members include
        ''' Nothing (0), Delete, Change, Rollback, Commit and Add, and it is stored exactly as
        ''' passed in.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes the row and action and keeps them unchecked. A Nothing row is accepted, so
        ''' handlers that may see one should test Row before using it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第六Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stored by reference, so a handler reading Row sees the live row and its current
            ' values, not a snapshot taken when the event was raised.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the row passed to the constructor, already typed as 様式第六Row. Handlers can read
        ''' its typed properties without casting from DataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第六Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the action passed to the constructor. Because DataRowAction is a flags enum, a
        ''' handler checking for one action such as Add can compare with equality only when a single
        ''' flag was passed, and should test the bit otherwise.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 様式第六DataTable
        
        ''' <summary>
        ''' The column fields hold the DataColumn objects of this table. The public xxxColumn
        ''' properties return them, and the row class uses those properties as indexer keys. A row
        ''' property reads the right cell only if its field refers to a column that is in this
        ''' table's Columns.
        ''' </summary>
        Private column整理番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The 公費1 to 公費3 fields come in parallel pairs, 負担者番号 then 受給者番号. Each pair backs one pair
        ''' of Integer row properties, and the matching numbers 1, 2 and 3 keep the sets distinct.
        ''' </summary>
        Private column公費1負担者番号 As Global.System.Data.DataColumn
        
        Private column公費1受給者番号 As Global.System.Data.DataColumn
        
        Private column公費2負担者番号 As Global.System.Data.DataColumn
        
        Private column公費2受給者番号 As Global.System.Data.DataColumn
        
        Private column公費3負担者番号 As Global.System.Data.DataColumn
        
        Private column公費3受給者番号 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Unlike the six 公費 number columns before it, this column is read by its row property as a
        ''' String. Code that compares it with them must not assume a numeric type.
        ''' </summary>
        Private column被保険者番号 As Global.System.Data.DataColumn
        
        Private columnフリガナ As Global.System.Data.DataColumn
        
        Private column氏名 As Global.System.Data.DataColumn
        
        Private column生年月日 As Global.System.Data.DataColumn
        
        Private column性別 As Global.System.Data.DataColumn
        
        Private column要介護状態区分 As Global.System.Data.DataColumn
        
        Private column認定有効期間開始 As Global.System.Data.DataColumn
        
        Private column認定有効期間終了 As Global.System.Data.DataColumn
        
        Private column実施年月 As Global.System.Data.DataColumn
        
        Private column保険者番号 As Global.System.Data.DataColumn
        
        Private column請求事業者事業所番号 As Global.System.Data.DataColumn
        
        Private column請求事業者事業所名称 As Global.System.Data.DataColumn
        
        Private column請求事業者郵便番号 As Global.System.Data.DataColumn
        
        Private column請求事業者所在地 As Global.System.Data.DataColumn
        
        Private column請求事業者連絡先 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所番号 As Global.System.Data.DataColumn
        
        Private column居宅サービス計画事業所名称 As Global.System.Data.DataColumn
        
        Private column入所年月日 As Global.System.Data.DataColumn
        
        Private column退所年月日 As Global.System.Data.DataColumn
        
        Private column入所実日数 As Global.System.Data.DataColumn
        
        Private column外泊日数 As Global.System.Data.DataColumn
        
        Private column退所後の状況 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The fields from here to 枚目 hold the table's totals, rates, amounts and counters. Their
        ''' accessors only hand out the column, and no arithmetic between them takes place in the
        ''' code shown here.
        ''' </summary>
        Private columnサービス単位数合計 As Global.System.Data.DataColumn
        
        Private column公費対象単位数合計 As Global.System.Data.DataColumn
        
        Private column保険給付率 As Global.System.Data.DataColumn
        
        Private column公費1給付率 As Global.System.Data.DataColumn
        
        Private column公費2給付率 As Global.System.Data.DataColumn
        
        Private column公費3給付率 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Four 保険分 fields group one share of the amounts. The 公費 fields that follow repeat the
        ''' 単位数合計, 請求額 and 利用者負担額 items once for each of 公費1 to 3. They share a single 単位数単価公費分
        ''' column rather than one per number.
        ''' </summary>
        Private column単位数合計保険分 As Global.System.Data.DataColumn
        
        Private column単位数単価保険分 As Global.System.Data.DataColumn
        
        Private column請求額保険分 As Global.System.Data.DataColumn
        
        Private column利用者負担額保険分 As Global.System.Data.DataColumn
        
        Private column単位数合計公費1分 As Global.System.Data.DataColumn
        
        Private column単位数合計公費2分 As Global.System.Data.DataColumn
        
        Private column単位数合計公費3分 As Global.System.Data.DataColumn
        
        Private column単位数単価公費分 As Global.System.Data.DataColumn
        
        Private column請求額公費1分 As Global.System.Data.DataColumn
        
        Private column請求額公費2分 As Global.System.Data.DataColumn
        
        Private column請求額公費3分 As Global.System.Data.DataColumn
        
        Private column利用者負担額公費1分 As Global.System.Data.DataColumn
        
        Private column利用者負担額公費2分 As Global.System.Data.DataColumn
        
        Private column利用者負担額公費3分 As Global.System.Data.DataColumn
        
        Private column外部利用型給付上限単位数 As Global.System.Data.DataColumn
        
        Private column外部利用型上限管理対象単位数 As Global.System.Data.DataColumn
        
        Private column給付単位数保険分 As Global.System.Data.DataColumn
        
        Private column給付単位数公費分 As Global.System.Data.DataColumn
        
        Private column計画単位数 As Global.System.Data.DataColumn
        
        Private column限度額管理対象単位数 As Global.System.Data.DataColumn
        
        Private column限度額管理対象外単位数 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' This field backs the 給付 row property at the end of the row class, which reads it through
        ''' 給付Column as an Integer.
        ''' </summary>
        Private column給付 As Global.System.Data.DataColumn
        
        Private column枚中 As Global.System.Data.DataColumn
        
        Private column枚目 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty table named 様式第六. BeginInit and EndInit bracket InitClass, so the table
        ''' is in DataTable's initialization state while InitClass runs, and EndInit completes the
        ''' setup afterwards. Keep the three calls in this order when editing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' This literal is the name the table has when built this way. The row getters'
            ' StrongTypingException messages write '様式第六' as fixed text. A table built by the
            ' Friend constructor takes the other table's name and may therefore differ from those
            ' messages.
            Me.TableName = "様式第六"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing DataTable into this new one: name, case
        ''' sensitivity, locale, namespace, prefix and minimum capacity. No columns, rows or
        ''' constraints are copied. The source must be non-Nothing and attached to a DataSet,
        ''' because each check below dereferences table.DataSet. A detached table therefore fails
        ''' with NullReferenceException at the first comparison.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Copies CaseSensitive only when the source overrides its DataSet's setting. For
            ' example, if the DataSet is False and the source table is True, the new table is set
            ' to True. If both are False, nothing is assigned and the new table keeps its own
            ' default.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by ToString, that is, by culture name. A source table using
            ' "ja-JP" inside a DataSet also using "ja-JP" is left alone. A source using "en-US" in
            ' a "ja-JP" DataSet has its CultureInfo copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Same pattern as the two checks above: Namespace is assigned only when the source
            ' differs from its DataSet, so an equal namespace is not set explicitly here.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, with no comparison against
            ' the DataSet. For example, a source with MinimumCapacity 50 gives this table 50 as
            ' well.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Returns the cached column with no lookup by name, so the result is the same object on
        ''' every call. The 整理番号 row property passes it to the DataRow indexer, and callers can use
        ''' it the same way, for example with DataRow.IsNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 整理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column整理番号
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the first column of the 公費1 pair. It is used by the row's 公費1負担者番号 property, and
        ''' its partner column follows in the next accessor.
        ''' </summary>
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
        
        ''' <summary>
        ''' Returns the column the row's String property 被保険者番号 reads and writes through.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnフリガナ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名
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
        Public ReadOnly Property 性別Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached column, with the same no-lookup behaviour as every accessor in this
        ''' class. No row property in the code shown here reads through it, so callers index rows
        ''' with it directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実施年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実施年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者事業所名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者事業所名称
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者郵便番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者所在地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業者連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業者連絡先
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画事業所名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画事業所名称
            End Get
        End Property
        
        ''' <summary>
        ''' 入所年月日 and 退所年月日 are exposed as two separate columns. Nothing here relates or compares
        ''' their values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 退所年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退所年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 入所実日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入所実日数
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
        Public ReadOnly Property 退所後の状況Column() As Global.System.Data.DataColumn
            Get
                Return Me.column退所後の状況
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the first of the total and rate columns. Like the others, it only hands back the
        ''' field and does not compute the total.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費対象単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費対象単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' The 保険給付率 column and the three 公費 rate columns that follow are returned separately. No
        ''' rate is applied to any amount in this class.
        ''' </summary>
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
        
        ''' <summary>
        ''' Returns the first of the four 保険分 columns; the next three accessors return the others in
        ''' field order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数合計保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数合計保険分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価保険分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求額保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求額保険分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額保険分
            End Get
        End Property
        
        ''' <summary>
        ''' 公費1 to 公費3 each have their own 単位数合計 column, returned by this accessor and the next two.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数合計公費1分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数合計公費1分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数合計公費2分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数合計公費2分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数合計公費3分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数合計公費3分
            End Get
        End Property
        
        ''' <summary>
        ''' One 単位数単価公費分 column serves all three 公費 numbers, unlike the numbered 単位数合計 columns above
        ''' it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価公費分
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 公費1 請求額 column. The 公費2 column follows, and this class ends after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求額公費1分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求額公費1分
            End Get
        End Property
        
        ''' <summary>
        ''' Last accessor of the class, returning the cached 請求額公費2分 field like every other
        ''' accessor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求額公費2分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求額公費2分
            End Get
        End Property
        
    End Class
    
    Partial Public Class 様式第六Row
        
        ''' <summary>
        ''' Rows are built from a DataRowBuilder handed in by the table machinery, not created
        ''' directly by callers. The base constructor ties the row to its table before the cast
        ''' below runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Casts the owning table once and caches it, so each property can reach the typed
            ' xxxColumn accessors without re-casting. If the builder belongs to a table of another
            ' type, the cast throws InvalidCastException here, at construction.
            Me.table様式第六 = CType(Me.Table,様式第六DataTable)
        End Sub
        
        ''' <summary>
        ''' Reads and writes the cell through the DataRow indexer keyed by 整理番号Column. For example,
        ''' a cell holding 12 returns 12. A cell holding DBNull fails the Integer cast with
        ''' InvalidCastException, which is rethrown as StrongTypingException with the original kept
        ''' as the inner exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                ' Only InvalidCastException is translated. Any other exception from the indexer or
                ' the cast passes through unchanged, such as DeletedRowInaccessibleException when
                ' the row has been deleted.
                Try 
                    Return CType(Me(Me.table様式第六.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writes through the DataRow indexer, which converts the boxed Integer to the
                ' column's DataType and raises the table's column change notifications. It throws
                ' ReadOnlyException if the column is read-only. Because the value is an Integer,
                ' this setter can never store DBNull.
                Me(Me.table様式第六.整理番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read and write pattern as 整理番号. Callers that may meet an empty cell should test
        ''' IsNull(公費1負担者番号Column) first, instead of catching StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第六.公費1負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message says the value in column '公費1負担者番号' of table '様式第六' is DBNull.
                    ' The InvalidCastException is passed as the inner exception so the original
                    ' cast failure stays visible.
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '公費1負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第六.公費1負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Second half of the 公費1 pair. It is read and written independently of 公費1負担者番号, so
        ''' setting one never touches the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第六.公費1受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '公費1受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第六.公費1受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 公費2 counterpart of 公費1負担者番号, with the same DBNull handling and the same Integer-only
        ''' setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第六.公費2負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '公費2負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第六.公費2負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 公費2 counterpart of 公費1受給者番号. Reads and writes go only to 公費2受給者番号Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第六.公費2受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '公費2受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第六.公費2受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 公費3 counterpart of 公費1負担者番号. The three numbered pairs behave identically, so a change to
        ''' one pattern should be applied to all six properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第六.公費3負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '公費3負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第六.公費3負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 公費3 counterpart of 公費1受給者番号, last of the six Integer 公費 number properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第六.公費3受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '公費3受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第六.公費3受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String-typed variant of the same pattern. A cell holding an empty string returns ""
        ''' without an exception. Only DBNull fails the cast and becomes StrongTypingException, so
        ''' "" and DBNull stay distinct to callers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第六.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' A String setter can be passed Nothing, unlike the Integer ones. Whatever is
                ' passed goes straight to the DataRow indexer with no check here.
                Me(Me.table様式第六.被保険者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the cell through 給付Column with the same Integer pattern. For example, 1 stored in
        ''' the cell returns 1, and DBNull becomes StrongTypingException naming column '給付'.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第六.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第六' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Stores the Integer through the indexer, subject to the same conversion,
                ' notifications and read-only check as the other setters.
                Me(Me.table様式第六.給付Column) = value
            End Set
        End Property
        
    End Class
    
End Class
