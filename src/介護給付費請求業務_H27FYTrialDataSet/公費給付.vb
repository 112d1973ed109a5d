' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 公費給付 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Gives code typed access to table 公費給付: a handler delegate and an EventArgs class that carry
    ''' a 公費給付Row with its DataRowAction, read-only properties on 公費給付DataTable that return the
    ''' table's DataColumn objects, and typed properties on 公費給付Row. Data flows from the column
    ''' properties into the row. Each row property indexes its own DataRow with the matching
    ''' DataColumn and converts the boxed Object to Integer, Single or String. The row caches its
    ''' owning table as 公費給付DataTable in its constructor, and every row accessor here relies on that
    ''' cache being set first. Reading a cell that holds DBNull ends in StrongTypingException rather
    ''' than a default value.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 公費給付RowChangeEventHandler(ByVal sender As Object, ByVal e As 公費給付RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 公費給付RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event is about. Only the constructor sets it, and it is exposed through the
        ''' read-only Row property alone, so a handler cannot swap it for another row.
        ''' </summary>
        Private eventRow As 公費給付Row
        
        ''' <summary>
        ''' The kind of change, as a System.Data.DataRowAction value such as Add, Change or Delete.
        ''' Like eventRow, it is fixed at construction and never changes afterwards.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both arguments exactly as given and checks neither, so Row returns whatever the
        ''' raiser supplied, Nothing included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 公費給付Row, ByVal action As Global.System.Data.DataRowAction)
            ' Runs the parameterless EventArgs constructor. EventArgs holds no state, so the two
            ' assignments below make up the whole payload.
            MyBase.New
            ' Only the reference is stored: the event holds the same 公費給付Row object the table
            ' works on. A handler that writes through e.Row therefore changes the live row, not a
            ' copy.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the affected row already typed. A handler can use the typed properties such as
        ''' 整理番号 at once, without casting a plain DataRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 公費給付Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets a handler branch on the change before touching values. Compare with
        ''' DataRowAction.Delete first, because reading the current values of a deleted row through
        ''' the indexer throws DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 公費給付DataTable
        
        ''' <summary>
        ''' Returns the DataColumn held in field column訪問介護その他 without any lookup by name, so every
        ''' call yields the same object. Passing it to a DataRow indexer skips the name search that
        ''' row("訪問介護その他") would do. Every getter in this class has this same shape.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護その他Column() As Global.System.Data.DataColumn
            Get
                ' The field is returned as it stands. If it is Nothing, the result is Nothing, and
                ' a DataRow indexer given a Nothing column throws ArgumentNullException.
                Return Me.column訪問介護その他
            End Get
        End Property
        
        ''' <summary>
        ''' 本人負担額 comes last in each service's set of getters. From 訪問入浴介護 onward, each service has
        ''' five getters in the order 介護保険, 結核, 精神, その他, 本人負担額. This source order is not the order
        ''' of the Columns collection, so address cells through these properties, not by ordinal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Starts the first complete block, 訪問入浴介護, with all five suffixes. The fifteen blocks from
        ''' here through 居宅介護支援 repeat the pattern, and only the service name changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護介護保険
            End Get
        End Property
        
        ''' <summary>
        ''' To learn whether 訪問入浴介護結核 is empty in a given row, pass this column to row.IsNull. It
        ''' tests for DBNull without the cast that a typed getter would attempt.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護結核
            End Get
        End Property
        
        ''' <summary>
        ''' Every call returns the same reference. In a ColumnChanged handler, the test e.Column Is
        ''' table.訪問入浴介護精神Column therefore identifies the column exactly, with no need to compare
        ''' ColumnName strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護精神
            End Get
        End Property
        
        ''' <summary>
        ''' The row indexer hands back Object for this column. Check the column's DataType before
        ''' converting, because the right conversion depends on that type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護その他
            End Get
        End Property
        
        ''' <summary>
        ''' Through row(訪問入浴介護本人負担額Column), an empty cell reads as DBNull.Value, not Nothing.
        ''' Convert.ToInt32 and similar calls throw InvalidCastException on that value, so test the
        ''' cell before converting it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 福祉用具貸与 block. Filter and aggregate strings, as used by table.Select or
        ''' table.Compute, name columns by text. Taking that text from this property's ColumnName
        ''' keeps such strings matched to the real column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 訪問看護 block. The property is read-only, so a caller cannot replace the column
        ''' here. The returned DataColumn is still mutable, though: changing its ReadOnly or
        ''' DefaultValue setting affects every row in the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 訪問リハ block. To see a value as it stood before unsaved edits, pass the column
        ''' together with DataRowVersion.Original to the row indexer. The plain indexer returns the
        ''' current value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハその他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハその他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 通所介護 block. A returned column's Ordinal property gives its position in the
        ''' table's Columns collection. That position is the index to use when working with a row's
        ''' ItemArray.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 通所リハ block. If a column's DefaultValue is set, NewRow fills the cell with it.
        ''' That setting decides whether a freshly created row's typed read meets DBNull at all.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハその他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハその他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 居宅療養管理指導 block. Nothing in any getter reads or changes row data, so calling
        ''' one has no effect on RowState or on pending edits.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 短期入所生活介護 block. The next block, 短期入所療養介護, differs from it by a single word,
        ''' so pick the getter by its full name when editing code that uses either.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 痴呆対応型共同生活介護 block. Once the table holds data, setting the DataType of a
        ''' column obtained here throws ArgumentException. The typed conversions in the row class
        ''' can therefore rely on the column type staying fixed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 痴呆対応型共同生活介護介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型共同生活介護介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 痴呆対応型共同生活介護結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型共同生活介護結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 痴呆対応型共同生活介護精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型共同生活介護精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 痴呆対応型共同生活介護その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型共同生活介護その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 痴呆対応型共同生活介護本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型共同生活介護本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 特定施設入所者生活介護 block. A returned column's Table property gives back the owning
        ''' table as a plain DataTable, so code that holds only the column can still reach the
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 介護老人福祉施設 block. The block that follows, 介護老人保険施設, has its own five fields and
        ''' columns, so a write to a cell in one block never shows up in the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 介護老人保険施設 block, spelled with 保険 in all five names. The matching unsuffixed
        ''' getter further down is spelled 介護老人保健施設, so code that pairs a block with its unsuffixed
        ''' column must map this one explicitly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保険施設介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保険施設介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保険施設結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保険施設結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保険施設精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保険施設精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保険施設その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保険施設その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保険施設本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保険施設本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the 介護療養型医療施設 block. table.GetChanges returns a new table with its own DataColumn
        ''' objects. References from these getters do not match the columns of that copy, so look
        ''' them up there by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Begins the last five-suffix block, 居宅介護支援. After it come sixteen unsuffixed getters, one
        ''' for each block name, and then 有効期間開始, 有効期間終了, 公費摘要区分 and 実施年月.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援介護保険Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援介護保険
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援結核Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援結核
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援精神Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援精神
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援その他Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援その他
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援本人負担額
            End Get
        End Property
        
        ''' <summary>
        ''' First of the sixteen unsuffixed getters. Their names match the block names above, except
        ''' that 介護老人保健施設 faces 介護老人保険施設. Each returns a column of its own, separate from the five
        ''' columns in its block.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護
            End Get
        End Property
        
        ''' <summary>
        ''' Writing a cell through 訪問入浴介護Column changes only that cell. None of the getters link it
        ''' to 訪問入浴介護介護保険 or to the other columns in its block, so any agreement between them has to
        ''' be kept by the code that writes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅療養管理指導Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅療養管理指導
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護
            End Get
        End Property
        
        ''' <summary>
        ''' Like the other unsuffixed getters, this returns its own field, column痴呆対応型共同生活介護. It
        ''' shares nothing with 痴呆対応型共同生活介護介護保険Column or with the other columns in that block.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 痴呆対応型共同生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column痴呆対応型共同生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定施設入所者生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定施設入所者生活介護
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人福祉施設Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人福祉施設
            End Get
        End Property
        
        ''' <summary>
        ''' Spelled 介護老人保健施設, one character away from the 介護老人保険施設 block above. Lookups by name must
        ''' use the exact spelling for each, or they will find no column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護老人保健施設Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護老人保健施設
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 介護療養型医療施設Column() As Global.System.Data.DataColumn
            Get
                Return Me.column介護療養型医療施設
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援
            End Get
        End Property
        
        ''' <summary>
        ''' 有効期間開始 and 有効期間終了 are two separate columns, each with its own getter. A range check on
        ''' one row must read both cells and handle DBNull in either of them on its own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 有効期間開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有効期間開始
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the column for the other end of the range. Comparing the two ends needs both
        ''' values converted to a common type first, because the indexer returns them only as
        ''' Object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 有効期間終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column有効期間終了
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 公費摘要区分 column. As with every getter here, the value itself is read through
        ''' the row indexer and arrives as Object, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費摘要区分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費摘要区分
            End Get
        End Property
        
        ''' <summary>
        ''' Last column getter. A query for one 実施年月 can pass this column's ColumnName to
        ''' table.Select. Sorting on the column orders rows by its DataType, so numbers and text
        ''' sort differently.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 実施年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.column実施年月
            End Get
        End Property
        
    End Class
    
    Partial Public Class 公費給付Row
        
        ''' <summary>
        ''' The Friend constructor means code outside the assembly cannot create rows directly and
        ''' receives them from the table, which supplies the DataRowBuilder. Me.Table is cast only
        ''' once, here, so the typed properties below can use table公費給付 without casting on every
        ''' read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first. It attaches the row to its table, and the next
            ' line reads Me.Table.
            MyBase.New(rb)
            ' If the builder's table is some other DataTable type, CType throws
            ' InvalidCastException and construction fails. Any row of this class that exists
            ' therefore belongs to a 公費給付DataTable.
            Me.table公費給付 = CType(Me.Table,公費給付DataTable)
        End Sub
        
        ''' <summary>
        ''' Reads the cell through the row indexer with the cached table's column, then converts the
        ''' boxed value. Under Option Strict Off this goes through the VB runtime conversion, so
        ''' other numeric types and numeric text are accepted; a stored "42" would read as 42.
        ''' DBNull.Value has no conversion to Integer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                ' The Try covers only the conversion. An OverflowException is not an
                ' InvalidCastException and passes through unwrapped, for example from a boxed Long
                ' 3000000000 that does not fit in Integer.
                Try 
                    Return CType(Me(Me.table公費給付.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Rethrows as StrongTypingException with a Japanese message that names the
                    ' table and column and says the value is DBNull. The original
                    ' InvalidCastException is kept as InnerException. A caller that wants a
                    ' default value instead must test the cell before reading it.
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing goes through the same indexer, which raises the table's ColumnChanging
                ' and ColumnChanged events and marks an Unchanged row as Modified. Because value
                ' is an Integer, this setter cannot store DBNull.
                Me(Me.table公費給付.整理番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Takes the same read and write path as 整理番号. An Integer keeps no leading zeros: input
        ''' "0012" passed through CInt is stored as 12 and comes back as "12" from ToString.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定証公費負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.認定証公費負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '認定証公費負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.認定証公費負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A column separate from 認定証公費負担者番号, handled the same way. When this cell holds DBNull,
        ''' the read throws; it never falls back to the other number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護券公費負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.介護券公費負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '介護券公費負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.介護券公費負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The third Integer number column. When its cell is DBNull, the StrongTypingException
        ''' message names 公費受給者番号, which tells a reader which of the three number columns was empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table公費給付.公費受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '公費受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.公費受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only Single property shown, and converting to Single can round. If the cell holds a
        ''' Double 0.9, the getter returns 0.9F, which widens back to Double as 0.89999997615814209.
        ''' Compare rates against a tolerance, not with =.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費給付率1() As Single
            Get
                Try 
                    ' This CType goes through the VB runtime Single conversion, so a Decimal or a
                    ' numeric string also converts. Only a failed conversion reaches the Catch,
                    ' for example from DBNull.Value.
                    Return CType(Me(Me.table公費給付.公費給付率1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '公費給付率1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Stores a boxed Single, which the column converts to its own DataType. If that
                ' type is Double, 0.9F is kept as 0.89999997615814209 rather than 0.9.
                Me(Me.table公費給付.公費給付率1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike 公費給付率1, rates 2 and 3 come back as String, so arithmetic needs explicit parsing
        ''' such as Single.Parse. An empty string is a value, not DBNull: it passes this getter and
        ''' fails only when parsed, with FormatException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費給付率2() As String
            Get
                Try 
                    ' Under Option Strict Off, converting to String turns a boxed number into its
                    ' text, for example 90 into "90". DBNull.Value is the value it refuses, and
                    ' that is the case the Catch reports.
                    Return CType(Me(Me.table公費給付.公費給付率2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '公費給付率2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.公費給付率2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same shape as 公費給付率2, but the two getters share no code. A change to the conversion or
        ''' the message in one has to be repeated in the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費給付率3() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.公費給付率3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '公費給付率3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.公費給付率3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed String view of the 訪問介護介護保険 cell. A caller who needs the raw Object, with DBNull
        ''' left as it is, reads row(table.訪問介護介護保険Column) instead of using this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護介護保険() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問介護介護保険Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問介護介護保険' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問介護介護保険Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same DBNull rule as the other properties. This setter writes whatever string
        ''' it receives, so clearing the cell to DBNull has to go through the indexer with
        ''' DBNull.Value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護結核() As String
            Get
                Try 
                    Return CType(Me(Me.table公費給付.訪問介護結核Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '公費給付' にある列 '訪問介護結核' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table公費給付.訪問介護結核Column) = value
            End Set
        End Property
        
    End Class
    
End Class
