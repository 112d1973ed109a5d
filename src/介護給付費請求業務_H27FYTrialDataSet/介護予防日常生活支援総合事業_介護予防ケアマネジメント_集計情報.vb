' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Defines the typed pieces for table 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報: the row-change
    ''' delegate, its event-argument class, the typed DataTable's constructors, column accessors and
    ''' RowChanging event, and the typed row's constructor and String accessors. A table is either
    ''' created empty under its fixed name, with setup placed between BeginInit and EndInit, or
    ''' built from an existing untyped table whose settings it copies. Each row keeps a reference to
    ''' its typed table and reads and writes cells through that table's ...Column properties. When a
    ''' row property reads a DBNull cell, the caller gets a StrongTypingException rather than a bare
    ''' cast error.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEventHandler(ByVal sender As Object, ByVal e As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Set only in the constructor, so the argument object gives this same row to every
        ''' handler.
        ''' </summary>
        Private eventRow As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row
        
        ''' <summary>
        ''' The DataRowAction reported with the row, returned by Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row, ByVal action As Global.System.Data.DataRowAction)
            ' Stores both arguments without checking them, so a Nothing row reaches handlers as
            ' Nothing.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable
        
        ''' <summary>
        ''' Creates an empty typed table under its fixed name. Setup is left to InitClass, and no
        ''' other table is copied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報"
            ' BeginInit and EndInit are DataTable's ISupportInitialize pair. Whatever InitClass
            ' sets up between them is finalized at EndInit, so EndInit must run after InitClass,
            ' not before it.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Wraps the settings of an existing untyped table in the typed class. Only the name, case
        ''' sensitivity, locale, namespace, prefix and minimum capacity are taken over; this
        ''' constructor copies no columns and no rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are set only when the source table's value
            ' differs from its DataSet's value. When they match, the property is left unset, so
            ' the new table keeps taking it from its DataSet instead of holding a fixed value.
            ' These comparisons read table.DataSet, so the source table must belong to a DataSet.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names from ToString. For example, a ja-JP
            ' table in an en-US DataSet gets ja-JP set explicitly, while a ja-JP table in a ja-JP
            ' DataSet leaves Locale untouched.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied with no comparison. MinimumCapacity only
            ' presizes row storage, so copying it gives the new table the same starting allocation
            ' as the source.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Each ...Column property returns the DataColumn object held for its column, not a copy
        ''' and not a name. The row accessors further down index cells by these objects, which
        ''' avoids a name lookup on every read or write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        ''' <summary>
        ''' 交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号 and サービス種類コード also have typed
        ''' String accessors on the row class below. The other columns are reached by indexing a row
        ''' with their DataColumn from here.
        ''' </summary>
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
        Public ReadOnly Property 証記載保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column証記載保険者番号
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
        Public ReadOnly Property サービス種類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類コード
            End Get
        End Property
        
        ''' <summary>
        ''' The 保険 group has four columns: 保険単位数合計, 保険単位数単価, 保険請求額 and 保険利用者負担額. Each of the 公費1,
        ''' 公費2 and 公費3 groups that follow has three: 単位数合計, 請求額 and 本人負担額, with no unit-price
        ''' column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険単位数単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険単位数単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険利用者負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' The 出来高医療費 columns follow the same layout again for 保険 and for 公費1 to 公費3. Each group
        ''' has a 単位数合計, a 請求額 and either a 利用者負担額 or a 本人負担額 column, and none has a unit-price
        ''' column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分出来高医療費単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分出来高医療費単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分出来高医療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分出来高医療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分出来高医療費利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分出来高医療費利用者負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1分出来高医療費単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1分出来高医療費単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1分出来高医療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1分出来高医療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1分出来高医療費本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1分出来高医療費本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2分出来高医療費単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2分出来高医療費単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2分出来高医療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2分出来高医療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2分出来高医療費本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2分出来高医療費本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3分出来高医療費単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3分出来高医療費単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3分出来高医療費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3分出来高医療費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3分出来高医療費本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3分出来高医療費本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers take the 集計情報RowChangeEvent declared above, so they receive the typed row and
        ''' its DataRowAction without casting.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChanging As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報RowChangeEventHandler
        
    End Class
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row
        
        ''' <summary>
        ''' This constructor is Friend and takes a DataRowBuilder, so rows are created by the table
        ''' rather than by outside code. The cast stores the owning typed table once, so each
        ''' accessor can reach its DataColumn directly; it throws InvalidCastException if the row's
        ''' table is not this typed table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 = CType(Me.Table,介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable)
        End Sub
        
        ''' <summary>
        ''' The getter casts the stored object to String. If the cell holds DBNull, that cast throws
        ''' InvalidCastException, which is rethrown as StrongTypingException; its message names the
        ''' table and column and its InnerException keeps the original error. Code that may meet an
        ''' empty cell must check for DBNull before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '交換情報識別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The assignment goes through the DataRow indexer, so the column's type checks,
                ' constraints and DataRow's change events apply just as they do to an untyped
                ' write.
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.交換情報識別番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same read pattern. For example, a cell holding "11" returns "11", while a
        ''' DBNull cell throws StrongTypingException instead of returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property レコード種別コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.レコード種別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 'レコード種別コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.レコード種別コードColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' サービス提供年月 is stored as a String, so the getter returns the stored text exactly as it is,
        ''' with no date parsing. Any format check has to happen where the value is written or used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 'サービス提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.サービス提供年月Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because the value comes back as stored text, leading zeros in a value like "0012345678"
        ''' are kept; a numeric type would drop them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.事業所番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A failed read here leaves the row unchanged. The exception only reports the DBNull state
        ''' and neither clears nor fills the cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 証記載保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.証記載保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '証記載保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.証記載保険者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter accepts any String, including Nothing, and checks neither length nor format.
        ''' Any validation comes from the column's own settings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.被保険者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Columns without a typed accessor, such as 保険単位数合計, are read the same way: index the row
        ''' with 保険単位数合計Column, as these accessors do for their own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.サービス種類コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 'サービス種類コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.サービス種類コードColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
