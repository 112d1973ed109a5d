' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 級地区分2 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Declares the change-event types for 級地区分2 rows and the 級地区分2DataTable members that create
    ''' the table and reach its columns. The public constructor names the table and runs InitClass
    ''' inside a BeginInit/EndInit bracket. The Friend constructor instead copies naming and
    ''' settings from an existing DataTable without calling InitClass. Each column property returns
    ''' a stored DataColumn field, which gives a typed alternative to looking a column up by its
    ''' name string.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 級地区分2RowChangeEventHandler(ByVal sender As Object, ByVal e As 級地区分2RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 級地区分2RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' This holds the row the event reports; only the constructor assigns it.
        ''' </summary>
        Private eventRow As 級地区分2Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 級地区分2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 級地区分2Row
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
    
    Partial Public Class 級地区分2DataTable
        
        ''' <summary>
        ''' Builds an empty 級地区分2 table. The name is set first, then InitClass runs between
        ''' BeginInit and EndInit so the table's setup completes as one unit; without EndInit the
        ''' table would stay in its initializing state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "級地区分2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies settings, not data, from an existing DataTable: no columns or rows come across,
        ''' and because InitClass is not called, this constructor creates no columns itself.
        ''' table.DataSet must not be Nothing, or the comparisons below throw
        ''' NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' DataSet's, because setting one marks it as explicitly set and the table would stop
            ' following the DataSet. For example, a source of True under a DataSet of False sets
            ' True here, while both False leaves the value inherited.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString culture names, so two CultureInfo objects for
            ' the same culture count as equal and nothing is set.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally because a DataTable does not
            ' inherit either of them from its DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' This returns the stored field rather than doing a Columns(name) lookup, so the same
        ''' DataColumn comes back even if its ColumnName is later changed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 級地区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column級地区分
            End Get
        End Property
        
        ''' <summary>
        ''' Only the reference is read-only. Callers can still change the returned column's
        ''' settings, such as DefaultValue or AllowDBNull, and that change affects every row in the
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導単価
            End Get
        End Property
        
        ''' <summary>
        ''' Passing this column to a row's Item indexer reads the value without matching a name
        ''' string, so a misspelt property name fails at compile time rather than at run time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与単価
            End Get
        End Property
        
        ''' <summary>
        ''' No null check is made. If the backing field holds Nothing, Nothing is returned, and
        ''' indexing a row with it throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援単価
            End Get
        End Property
        
        ''' <summary>
        ''' Each call returns the same reference, so callers may cache it or compare columns with
        ''' Is.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is distinct from 介護予防訪問リハビリテーション単価Column; choosing the wrong one reads a different
        ''' column's value with no error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハビリ単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハビリ単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is also separate from 介護予防通所介護単価Column and 認知症対応型通所介護単価Column, and each of the
        ''' three returns its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' This returns the column object, not a value; read a row's value through the row, as in
        ''' row(table.通所リハビリ単価Column).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハビリ単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハビリ単価
            End Get
        End Property
        
        ''' <summary>
        ''' Its 介護予防 counterpart is 介護予防短期入所生活介護単価Column, and the two properties never share a
        ''' field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' The 介護予防 side has separate 保健施設 and 病院 columns, but this property exposes a single
        ''' column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養単価
            End Get
        End Property
        
        ''' <summary>
        ''' Like the other accessors, this is marked DebuggerNonUserCode, so the debugger steps over
        ''' it by default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護福祉施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護福祉施設単価
            End Get
        End Property
        
        ''' <summary>
        ''' A Select filter needs a name string, so this column's .ColumnName can supply it instead
        ''' of a literal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護保険施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護保険施設単価
            End Get
        End Property
        
        ''' <summary>
        ''' The getter has no side effects, so reading it repeatedly, for example inside a loop over
        ''' rows, costs only a field read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養施設単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養施設単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is separate from 夜間対応型訪問介護単価Column and 介護予防訪問介護単価Column, and the three accessors
        ''' return three different fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is paired with 介護予防訪問入浴介護単価Column, which returns a different field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' The 短期利用以外 column and the 短期利用 one further down are distinct fields, so code that
        ''' handles both cases must pick the column for each case.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護_短期利用以外_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護_短期利用以外_単価
            End Get
        End Property
        
        ''' <summary>
        ''' The table also has 特定施設入所者生活介護単価Column and 地域密着型特定施設入所者生活介護単価Column, and all three
        ''' return separate fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防特定施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防特定施設入所者生活介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' This column can be passed to DataRow.IsNull(DataColumn) to test for DBNull before
        ''' reading the value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' This column can be used with row.Item(column, DataRowVersion.Original) to read the value
        ''' as it was before pending edits.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問入浴介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問入浴介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' The getter returns a plain DataColumn, so row values read through it come back as
        ''' Object. The caller must convert them, and converting DBNull to a number throws
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問看護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問看護単価
            End Get
        End Property
        
        ''' <summary>
        ''' The 介護予防 name spells out リハビリテーション while the non-予防 property uses 訪問リハビリ, so a search
        ''' for one name misses the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防訪問リハビリテーション単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防訪問リハビリテーション単価
            End Get
        End Property
        
        ''' <summary>
        ''' Because the same object is returned each time, a ColumnChanged handler can test e.Column
        ''' Is this property to react to this column only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防通所介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' This follows the same naming split as the 訪問 pair, with 通所リハビリ単価Column on the non-予防
        ''' side.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防通所リハビリテーション単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防通所リハビリテーション単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is a separate field from 福祉用具貸与単価Column, even though both names end in 福祉用具貸与単価.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防福祉用具貸与単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防福祉用具貸与単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所生活介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' The underscores in the name set off the 保健施設 qualifier, and the sibling property below
        ''' uses 病院 in the same place.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護_保健施設_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護_保健施設_単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is the sibling of the 保健施設 column above; code reading one should check which of the
        ''' two it needs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防短期入所療養介護_病院_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防短期入所療養介護_病院_単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is the counterpart of 居宅療養管理指導単価Column, the second property in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防居宅療養管理指導単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防居宅療養管理指導単価
            End Get
        End Property
        
        ''' <summary>
        ''' The 介護予防 group-living columns come in the same 短期利用 and 短期利用以外 pair as the non-予防 ones,
        ''' four columns in all.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型共同生活介護_短期利用以外_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型共同生活介護_短期利用以外_単価
            End Get
        End Property
        
        ''' <summary>
        ''' This sits after the 介護予防 block although its name lacks 介護予防, so property order is not a
        ''' reliable way to find a column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is the counterpart of 居宅介護支援単価Column, and the two read different fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防支援単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防支援単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型共同生活介護_短期利用_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型共同生活介護_短期利用_単価
            End Get
        End Property
        
        ''' <summary>
        ''' This accessor and those after it, up to 認知症対応型共同生活介護_短期利用_単価Column, carry 夜間対応型, 認知症対応型,
        ''' 小規模多機能型 and 地域密着型 names; each still maps one-to-one to its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間対応型訪問介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間対応型訪問介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' 小規模多機能型居宅介護単価Column and 介護予防小規模多機能型居宅介護単価Column are two fields, so changing one column's
        ''' values leaves the other's unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 小規模多機能型居宅介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column小規模多機能型居宅介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防認知症対応型通所介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防認知症対応型通所介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護予防小規模多機能型居宅介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護予防小規模多機能型居宅介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' The 地域密着型 介護福祉施設 and 特定施設 columns are separate from 介護福祉施設単価Column and
        ''' 特定施設入所者生活介護単価Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型介護福祉施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型介護福祉施設入所者生活介護単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 地域密着型特定施設入所者生活介護単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地域密着型特定施設入所者生活介護単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last of the four group-living columns; its 短期利用以外 counterpart is
        ''' 認知症対応型共同生活介護_短期利用以外_単価Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護_短期利用_単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護_短期利用_単価
            End Get
        End Property
        
        ''' <summary>
        ''' This is the only accessor whose name ends in neither 単価 nor 級地区分; like the rest, it
        ''' returns its field with no lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類
            End Get
        End Property
        
    End Class
    
End Class
