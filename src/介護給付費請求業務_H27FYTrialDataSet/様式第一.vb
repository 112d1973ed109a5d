' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第一 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Row-change handlers for table 様式第一 must match this signature; the argument carries the
    ''' affected row and its DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第一RowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第一RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第一RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event concerns. The constructor sets it, and it is readable only through
        ''' Row.
        ''' </summary>
        Private eventRow As 様式第一Row
        
        ''' <summary>
        ''' The DataRowAction, such as Add, Change or Delete, that triggered the event; it is fixed
        ''' at construction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第一Row, ByVal action As Global.System.Data.DataRowAction)
            ' Both values are stored without checks, so handlers read back exactly what the raiser
            ' passed.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第一Row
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
    
    Partial Public Class 様式第一DataTable
        
        ''' <summary>
        ''' Builds an empty table named 様式第一 together with its schema. The name is set before
        ''' InitClass so the table already carries it while columns are added, and BeginInit and
        ''' EndInit bracket that work so the table is flagged as initializing until the schema is
        ''' complete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "様式第一"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Makes a typed table that copies table-level settings from an existing DataTable; columns
        ''' and rows are not copied here. The source table must belong to a DataSet, because each
        ''' comparison reads table.DataSet, which throws NullReferenceException when it is Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive is copied only when the source differs from its DataSet. When the two
            ' match, the new table keeps its default and follows whichever DataSet it is later
            ' added to. Example: the source is True and its DataSet is False, so the copy is set
            ' to True.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names, so two CultureInfo objects for ja-JP
            ' count as equal and nothing is copied; only a locale specific to the table is carried
            ' over.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule: a table whose namespace is unset reports its
            ' DataSet's value, so copying it would only pin a value that is inherited anyway.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity have no DataSet-level counterpart, so they are copied
            ' unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Each column property returns the stored DataColumn directly, with no lookup by name, so
        ''' repeated calls give the same object. Passing it to row(column) avoids the string search
        ''' that row("整理番号") performs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 整理番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column整理番号
            End Get
        End Property
        
        ''' <summary>
        ''' This is the same DataColumn object for every row of the table; use it with IsNull to
        ''' tell a DBNull 事業者番号 from a real value before converting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業者番号
            End Get
        End Property
        
        ''' <summary>
        ''' The column comes back as an untyped DataColumn, so reading row(column) yields Object and
        ''' the caller must convert it; DBNull.Value marks an absent 請求事業所名称.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業所名称Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業所名称
            End Get
        End Property
        
        ''' <summary>
        ''' The property reflects whatever its field holds. If Columns("請求事業所郵便番号") were replaced
        ''' with a new column, this property would not follow the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業所郵便番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業所郵便番号
            End Get
        End Property
        
        ''' <summary>
        ''' The column object is shared by the whole table, so changing a property on it, such as
        ''' AllowDBNull, changes the schema for every row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業所所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業所所在地
            End Get
        End Property
        
        ''' <summary>
        ''' Because the property is read-only, callers can read the column but cannot swap which
        ''' column the table reports here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求事業所連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求事業所連絡先
            End Get
        End Property
        
        ''' <summary>
        ''' The getter returns the column only; it neither reads nor formats any 実施年月 value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実施年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実施年月
            End Get
        End Property
        
        ''' <summary>
        ''' This is the first of six 保険請求 total getters: 件数, 単位数, 費用合計, 保険請求額, 公費請求額 and 利用者負担, each
        ''' ending in 合計 and each returning its own field in this same form.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求件数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求件数合計
            End Get
        End Property
        
        ''' <summary>
        ''' The column's ColumnName can serve in DataTable.Compute or Select expressions, which
        ''' refer to columns by name rather than by this object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' The same instance comes back on every call, so it can key a dictionary or be compared
        ''' with Is.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' Like its neighbours, this is a plain getter with no side effects, so calling it inside a
        ''' loop over rows costs only a field read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求保険請求額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求保険請求額合計
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns a DataColumn, not a value; a row's amount comes from row(column),
        ''' which is DBNull.Value when unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求公費請求額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求公費請求額合計
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last of the 保険請求 totals. The getter is marked DebuggerNonUserCode, so the
        ''' debugger steps over it rather than into it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求利用者負担合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求利用者負担合計
            End Get
        End Property
        
        ''' <summary>
        ''' This opens the 居宅介護支援 group of six columns, which mirrors the 保険請求 suffixes: 件数, 単位数,
        ''' 費用合計, 保険請求額, 公費請求額 and 利用者負担.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援件数
            End Get
        End Property
        
        ''' <summary>
        ''' The getter only reads a field; the table, not this getter, owns the column and its
        ''' position in Columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The column object is exposed so that calling code can read its ColumnName and DataType
        ''' without hard-coding the string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' The getter names its field directly, so renaming that field means changing this property
        ''' as well.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援保険請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援保険請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Reading this column from a row that was never given a value yields DBNull.Value, not
        ''' zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last of the six 居宅介護支援 getters; each one returns its own distinct field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援利用者負担Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援利用者負担
            End Get
        End Property
        
        ''' <summary>
        ''' The 居宅サービス施設サービス group begins here with six columns, using the same suffixes as the two
        ''' groups above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス施設サービス件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス施設サービス件数
            End Get
        End Property
        
        ''' <summary>
        ''' This is a plain field read with no side effects. The column it returns belongs to this
        ''' table only and cannot be added to another table while it is attached here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス施設サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス施設サービス単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The column's DataType decides what row values it accepts, and assigning a value that
        ''' cannot be converted raises an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス施設サービス費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス施設サービス費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' The same instance comes back on every call, so comparing it with Is against
        ''' DataColumnChangeEventArgs.Column tells a handler that this column changed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス施設サービス保険請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス施設サービス保険請求額
            End Get
        End Property
        
        ''' <summary>
        ''' This getter for 居宅サービス施設サービス公費請求額 returns Nothing only if its field has never been
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス施設サービス公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス施設サービス公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last 居宅サービス施設サービス getter and ends that six-column group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス施設サービス利用者負担Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス施設サービス利用者負担
            End Get
        End Property
        
        ''' <summary>
        ''' The 生保居宅施設サービス group exposes four getters: 件数, 単位数, 費用合計 and 公費請求額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生保居宅施設サービス件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生保居宅施設サービス件数
            End Get
        End Property
        
        ''' <summary>
        ''' The 生保居宅施設サービス単位数 column can be used as a row indexer or in column-change comparisons.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生保居宅施設サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生保居宅施設サービス単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The field is returned without copying, so callers share the table's live column
        ''' definition.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生保居宅施設サービス費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生保居宅施設サービス費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last of the four 生保居宅施設サービス getters. Like the others, it does not check
        ''' whether the column is still in Columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生保居宅施設サービス公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生保居宅施設サービス公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' 生保居宅介護支援 follows the same four-column layout as the 生保居宅施設サービス group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生保居宅介護支援件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生保居宅介護支援件数
            End Get
        End Property
        
        ''' <summary>
        ''' Index rows with this column rather than by position, since ordinal positions depend on
        ''' the order in which columns were added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生保居宅介護支援単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生保居宅介護支援単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Setting the ReadOnly flag through this object would block edits to 生保居宅介護支援費用合計 in every
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生保居宅介護支援費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生保居宅介護支援費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' This closes the 生保居宅介護支援 group of four getters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生保居宅介護支援公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生保居宅介護支援公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' The 感染症 group has four getters, with the same suffixes as the 生保 groups: 件数, 単位数, 費用合計
        ''' and 公費請求額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 感染症件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column感染症件数
            End Get
        End Property
        
        ''' <summary>
        ''' The same object comes back on each call, so it works with row.IsNull(column) to detect
        ''' an empty 感染症単位数.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 感染症単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column感染症単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Row values read through this column are Object and need conversion before any
        ''' arithmetic.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 感染症費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column感染症費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last 感染症 getter. Each getter is independent, so their order here has no
        ''' effect on column order in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 感染症公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column感染症公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' The 障自通院医療 group has four getters, in the 件数, 単位数, 費用合計, 公費請求額 order used since the 生保
        ''' groups.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障自通院医療件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障自通院医療件数
            End Get
        End Property
        
        ''' <summary>
        ''' 障自通院医療単位数 is returned by a direct field read, with no lookup cost.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障自通院医療単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障自通院医療単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The 障自通院医療費用合計 column is shared by all rows; the per-row values live in the rows, not in
        ''' this object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障自通院医療費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障自通院医療費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' This ends the 障自通院医療 group of four.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障自通院医療公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障自通院医療公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' The 障自更正医療 group uses the same four-getter layout as 障自通院医療.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障自更正医療件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障自更正医療件数
            End Get
        End Property
        
        ''' <summary>
        ''' Each call returns the same DataColumn for 障自更正医療単位数.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障自更正医療単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障自更正医療単位数
            End Get
        End Property
        
        ''' <summary>
        ''' A Nothing return here would mean the field was never assigned, so check for it before
        ''' use if the table may not be fully built.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障自更正医療費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障自更正医療費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' This ends the 障自更正医療 group of four.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 障自更正医療公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column障自更正医療公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' The 原爆一般 group has four getters, in the same suffix order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 原爆一般件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原爆一般件数
            End Get
        End Property
        
        ''' <summary>
        ''' 原爆一般単位数 is a field return with no conversion or validation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 原爆一般単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原爆一般単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The property returns the 原爆一般費用合計 column object, not a sum over rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 原爆一般費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原爆一般費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' This ends the 原爆一般 group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 原爆一般公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column原爆一般公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' The 特定疾患 group has four getters, in the same suffix order.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定疾患件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定疾患件数
            End Get
        End Property
        
        ''' <summary>
        ''' This getter returns the same instance for 特定疾患単位数 on every call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定疾患単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定疾患単位数
            End Get
        End Property
        
        ''' <summary>
        ''' To aggregate 特定疾患費用合計, pass its ColumnName to DataTable.Compute, which works by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定疾患費用合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定疾患費用合計
            End Get
        End Property
        
        ''' <summary>
        ''' This ends the 特定疾患 group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定疾患公費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定疾患公費請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Only 件数 is exposed for 被爆者助成 in this class, and it is the last column getter; like all
        ''' the others, it returns its field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被爆者助成件数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被爆者助成件数
            End Get
        End Property
        
    End Class
    
End Class
