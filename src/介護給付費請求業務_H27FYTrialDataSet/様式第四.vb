' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第四 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Gives table 様式第四 of the typed DataSet its row-change event types, a DataColumn accessor for
    ''' each of its form columns, an Add method for finished rows, and typed get/set properties on
    ''' its rows. Callers reach a column through the table's read-only properties, which hand back
    ''' the DataColumn objects the table keeps in its column fields. The row properties use those
    ''' same objects as keys into the DataRow indexer, so both routes read and write one stored
    ''' cell. A row finds its table once, in its constructor, and every typed property goes through
    ''' that cached reference. Typed getters turn an InvalidCastException, such as the one from a
    ''' DBNull cell, into a StrongTypingException.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第四RowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第四RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第四RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event reports. It is set once by the constructor and exposed read-only
        ''' through Row. Nothing checks it, so handlers see exactly the reference passed in, Nothing
        ''' included.
        ''' </summary>
        Private eventRow As 様式第四Row
        
        ''' <summary>
        ''' The DataRowAction telling handlers what happened to the row, such as Add, Change, Delete
        ''' or Commit. It is stored as given and never changed after construction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Takes the row and the action as they are, with no check on either. The class has no
        ''' setters, so an instance is fixed from here on, and reporting a different action needs a
        ''' new instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第四Row, ByVal action As Global.System.Data.DataRowAction)
            ' Runs EventArgs' parameterless constructor before the fields are filled. EventArgs
            ' carries no data of its own, so the two fields assigned below are the whole payload.
            MyBase.New
            ' The row is stored by reference, so a handler reading Row gets the live row in the
            ' table and not a snapshot of its values.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the row object itself, not a copy, so edits a handler makes through it land in
        ''' the table. Once the row's RowState is Deleted, reading its typed properties uses the
        ''' Current version and raises DeletedRowInaccessibleException. Handlers for a Delete action
        ''' must therefore read the Original version or leave the values alone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第四Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets one handler tell kinds of change apart with a single Select Case on the
        ''' DataRowAction value. For example, Rows.Add produces Add, and committing an edited field
        ''' produces Change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 様式第四DataTable
        
        ''' <summary>
        ''' Each ...Column property from here down returns the DataColumn held in its matching
        ''' column... field, with no lookup by name, so every call gives back the same instance.
        ''' Callers use it as the key for a row's indexer, to compare against e.Column in
        ''' ColumnChanging or ColumnChanged handlers, or for its ColumnName in Select filters and
        ''' sort strings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数公費分Column() As Global.System.Data.DataColumn
            Get
                ' If the field held Nothing, this would return Nothing, and indexing a row with a
                ' Nothing DataColumn raises ArgumentNullException. The field therefore has to be
                ' filled before any row access by column.
                Return Me.column給付単位数公費分
            End Get
        End Property
        
        ''' <summary>
        ''' Reading a cell through the indexer with this column yields an Object, which is
        ''' DBNull.Value when the cell is empty. Check row.IsNull(table.保険給付率Column) before
        ''' converting, or the conversion itself throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険給付率
            End Get
        End Property
        
        ''' <summary>
        ''' The 1, 2 and 3 in 公費1給付率 through 公費3給付率 match the numbering of the 公費1負担者番号 through
        ''' 公費3受給者番号 row properties below. Only the names link them: nothing in these accessors ties
        ''' a rate to its numbers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1給付率
            End Get
        End Property
        
        ''' <summary>
        ''' Same shape as 公費1給付率Column. Each 公費n rate is a separate cell, so an empty 公費2 rate says
        ''' nothing about 公費1 or 公費3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2給付率
            End Get
        End Property
        
        ''' <summary>
        ''' The last of the three 公費 rates. A loop over 1 to 3 has to pick each column through its
        ''' own property, since these are separate members and not an array.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3給付率
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored 請求額 column. None of the accessors here derives its value from units,
        ''' rates or unit prices, so whatever is written into the cell is what is read back.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求額
            End Get
        End Property
        
        ''' <summary>
        ''' In a ColumnChanging handler, compare e.Column Is table.単位数単価Column by reference. This
        ''' avoids string matching on the Japanese ColumnName and keeps working if the column is
        ''' renamed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価
            End Get
        End Property
        
        ''' <summary>
        ''' The pairs ending in 保険分 and 公費分 hold two separate cells each. Nothing here keeps their
        ''' sum equal to 請求額 or to any other column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額保険分
            End Get
        End Property
        
        ''' <summary>
        ''' Public-expense counterpart of 保険請求額保険分. A caller updating one of the pair has to decide
        ''' for itself whether the other needs changing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額公費分
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 保険分 cell of the user-burden pair. Like the other amounts, it is read as an
        ''' Object and is not checked against any other column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額保険分
            End Get
        End Property
        
        ''' <summary>
        ''' 公費分 partner of 利用者負担額保険分. The two cells are independent and either may be empty on its
        ''' own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額公費分
            End Get
        End Property
        
        ''' <summary>
        ''' The eight columns from here to 公費分特定治療利用者負担額 form two parallel sets of four, one with
        ''' the 保険分 prefix and one with 公費分. Each set has 給付単位数, 給付率, 請求額 and 利用者負担額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分特定治療給付単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分特定治療給付単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The rate in the 保険分特定治療 set. Like 保険給付率 it comes back as an Object from the indexer and
        ''' may be DBNull.Value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分特定治療給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分特定治療給付率
            End Get
        End Property
        
        ''' <summary>
        ''' The billed amount in the 保険分特定治療 set. No code here computes it from 給付単位数 and 給付率; it is
        ''' stored as written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分特定治療請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分特定治療請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Closes the 保険分特定治療 set of four. Code that walks the set must name each of these four
        ''' properties explicitly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分特定治療利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分特定治療利用者負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Opens the 公費分特定治療 set, which has the same four-part shape as the 保険分 set above. For
        ''' example, 公費分特定治療給付単位数 lines up with 保険分特定治療給付単位数.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分特定治療給付単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分特定治療給付単位数
            End Get
        End Property
        
        ''' <summary>
        ''' 公費分 counterpart of 保険分特定治療給付率, again a plain stored cell with no link enforced to the
        ''' 保険分 rate.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分特定治療給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分特定治療給付率
            End Get
        End Property
        
        ''' <summary>
        ''' 公費分 counterpart of 保険分特定治療請求額. An empty cell reads back as DBNull.Value, not as zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分特定治療請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分特定治療請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Closes the 公費分特定治療 set. Keeping the two sets in step when a column is added to one of
        ''' them is up to whoever edits the schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分特定治療利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分特定治療利用者負担額
            End Get
        End Property
        
        ''' <summary>
        ''' サービス内容1 to 4 open the numbered families that follow: サービスコード, 費用単価, 負担限度額, 日数, 費用額, 保険分
        ''' and 利用者負担額 also each run 1 to 4. Only the shared suffix relates, say, サービス内容2 to 費用額2,
        ''' since nothing in these accessors binds them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス内容1
            End Get
        End Property
        
        ''' <summary>
        ''' Second of the four サービス内容 columns. Each slot can be empty independently, so slot 2 may
        ''' hold text while slot 1 is DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス内容2
            End Get
        End Property
        
        ''' <summary>
        ''' Third サービス内容 slot. It has the same access pattern as the others and is reached only
        ''' through its own property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス内容3
            End Get
        End Property
        
        ''' <summary>
        ''' Last サービス内容 slot. There is no fifth column, so the 1-to-4 families cap a form at four
        ''' numbered entries in these columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス内容4
            End Get
        End Property
        
        ''' <summary>
        ''' サービスコード1 to 4 follow the same four-slot numbering as サービス内容. The code, the content and
        ''' the other numbered columns are independent cells.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード1
            End Get
        End Property
        
        ''' <summary>
        ''' Second サービスコード slot. Comparing e.Column against this instance tells a handler which slot
        ''' changed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード2
            End Get
        End Property
        
        ''' <summary>
        ''' Third サービスコード slot, following the same pattern.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth and last サービスコード slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード4
            End Get
        End Property
        
        ''' <summary>
        ''' 費用単価1 to 4 hold one unit price per numbered slot. No code here multiplies them by 日数
        ''' into 費用額; each is stored separately.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用単価1
            End Get
        End Property
        
        ''' <summary>
        ''' Second unit-price slot, stored and read as written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用単価2
            End Get
        End Property
        
        ''' <summary>
        ''' Third unit-price slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用単価3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth unit-price slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用単価4
            End Get
        End Property
        
        ''' <summary>
        ''' 負担限度額1 to 4 are separate stored cells per slot. Nothing in these accessors caps 利用者負担額
        ''' or any other amount by them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column負担限度額1
            End Get
        End Property
        
        ''' <summary>
        ''' Second 負担限度額 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column負担限度額2
            End Get
        End Property
        
        ''' <summary>
        ''' Third 負担限度額 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column負担限度額3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth 負担限度額 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column負担限度額4
            End Get
        End Property
        
        ''' <summary>
        ''' 日数1 to 4 give one day count per slot. No range check happens here, so a count of 0 or
        ''' one above a month's length is accepted as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数1
            End Get
        End Property
        
        ''' <summary>
        ''' Second day-count slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数2
            End Get
        End Property
        
        ''' <summary>
        ''' Third day-count slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth day-count slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数4
            End Get
        End Property
        
        ''' <summary>
        ''' Reading 費用額1 to 4 gives four Objects, and a caller summing them must handle DBNull
        ''' cells. For example, cells 1000, 2000, DBNull and DBNull add to 3000 only if the two
        ''' empty ones are treated as zero; converting them directly throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額1
            End Get
        End Property
        
        ''' <summary>
        ''' Second 費用額 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額2
            End Get
        End Property
        
        ''' <summary>
        ''' Third 費用額 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth 費用額 slot. It feeds no total automatically; see 費用額合計 below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額4
            End Get
        End Property
        
        ''' <summary>
        ''' 保険分1 to 4 hold the insurance share per slot, as plain cells with no relation enforced to
        ''' 費用額 of the same number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分1
            End Get
        End Property
        
        ''' <summary>
        ''' Second 保険分 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分2
            End Get
        End Property
        
        ''' <summary>
        ''' Third 保険分 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth 保険分 slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分4
            End Get
        End Property
        
        ''' <summary>
        ''' The two-digit suffixes run 11–14, 21–24 and 31–34, twelve columns in all. The first
        ''' digit, 1 to 3, follows the 公費1/2/3 numbering; the second, 1 to 4, follows the slot
        ''' suffix. For example, 公費日数23 is 公費 2, slot 3, and code holding indices i=2 and j=3 has to
        ''' map them to this property by hand.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数11
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 1, slot 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数12
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 1, slot 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数13
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 1, slot 4, the last column of the 公費1 row of the grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数14
            End Get
        End Property
        
        ''' <summary>
        ''' Starts the 公費2 row of the grid: 公費 2, slot 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数21
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 2, slot 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数22
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 2, slot 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数23
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 2, slot 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数24
            End Get
        End Property
        
        ''' <summary>
        ''' Starts the 公費3 row of the grid: 公費 3, slot 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数31
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 3, slot 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数32Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数32
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 3, slot 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数33Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数33
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 3, slot 4, the last day-count cell of the grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費日数34
            End Get
        End Property
        
        ''' <summary>
        ''' 公費分11 to 34 repeat the same twelve-cell grid as 公費日数, first digit 公費 number and second
        ''' digit slot. 公費分11 is therefore 公費 1, slot 1, and it is unrelated in code to 公費日数11
        ''' beyond the name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分11
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 1, slot 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分12
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 1, slot 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分13
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 1, slot 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分14
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 2, slot 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分21
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 2, slot 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分22
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 2, slot 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分23
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 2, slot 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分24
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 3, slot 1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分31
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 3, slot 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分32Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分32
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 3, slot 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分33Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分33
            End Get
        End Property
        
        ''' <summary>
        ''' 公費 3, slot 4, the last cell of the 公費分 grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分34
            End Get
        End Property
        
        ''' <summary>
        ''' 利用者負担額1 to 4 hold one user-burden amount per slot. Nothing here checks them against
        ''' 負担限度額 of the same number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額1
            End Get
        End Property
        
        ''' <summary>
        ''' Second user-burden slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額2
            End Get
        End Property
        
        ''' <summary>
        ''' Third user-burden slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth user-burden slot.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額4
            End Get
        End Property
        
        ''' <summary>
        ''' The totals are plain columns here. No code in these accessors adds 費用額1 to 4 into 費用額合計,
        ''' so writing a slot amount leaves the total unchanged until a caller sets it too.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額合計
            End Get
        End Property
        
        ''' <summary>
        ''' Stored total for the 公費分 amounts. It is not recomputed from 公費分11 to 34 here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分合計
            End Get
        End Property
        
        ''' <summary>
        ''' This column is also read by the 利用者負担額合計 row property below, which casts the same cell
        ''' to Decimal. The untyped indexer and the typed property therefore always agree on the
        ''' stored value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額合計
            End Get
        End Property
        
        ''' <summary>
        ''' 保険分請求額, 公費分請求額 and 公費分本人負担月額 also have Decimal row properties below. 給付, 枚中 and 枚目 have
        ''' Integer ones. Those properties read and write exactly the cells these accessors point
        ''' at.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Backs the 公費分請求額 Decimal property. An empty cell makes that property throw
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分請求額
            End Get
        End Property
        
        ''' <summary>
        ''' Backs the 公費分本人負担月額 Decimal property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担月額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担月額
            End Get
        End Property
        
        ''' <summary>
        ''' Backs the Integer 給付 property below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付
            End Get
        End Property
        
        ''' <summary>
        ''' Backs the Integer 枚中 property, which is paired only by name with 枚目.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 枚中Column() As Global.System.Data.DataColumn
            Get
                Return Me.column枚中
            End Get
        End Property
        
        ''' <summary>
        ''' Backs the Integer 枚目 property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 枚目Column() As Global.System.Data.DataColumn
            Get
                Return Me.column枚目
            End Get
        End Property
        
        ''' <summary>
        ''' Appends a row created by this table's NewRow. DataRowCollection.Add throws
        ''' ArgumentException if the row belongs to another table or is already in this one.
        ''' Constraint or non-null checks on the columns can also reject it. On success the RowState
        ''' becomes Added, and the table raises RowChanging and RowChanged with DataRowAction.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第四Row(ByVal row As 様式第四Row)
            ' Adding goes through the base Rows collection, so a row added here behaves the same
            ' as one added through Rows.Add directly, events included.
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
    Partial Public Class 様式第四Row
        
        ''' <summary>
        ''' Friend, so rows come from the DataTable's row factory, which supplies the
        ''' DataRowBuilder. Code outside the assembly gets a row through the table's NewRow, never
        ''' through New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base DataRow constructor binds the row to its table through the builder. That
            ' binding is why Me.Table is readable on the next line.
            MyBase.New(rb)
            ' Caches the typed table so each property below reaches columns such as 整理番号Column
            ' without a cast on every access. If the builder's table were not a 様式第四DataTable,
            ' this CType would throw InvalidCastException and no row would be made.
            Me.table様式第四 = CType(Me.Table,様式第四DataTable)
        End Sub
        
        ''' <summary>
        ''' The typed properties from here on share one pattern: the getter reads the cell through
        ''' the cached table's column and casts it, and the setter writes through the DataRow
        ''' indexer. An Integer setter cannot store DBNull. In VB, assigning Nothing to it gives 0,
        ''' which is then written as a real value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                ' An empty cell holds DBNull.Value, and CType of that to Integer raises
                ' InvalidCastException, which the Catch turns into StrongTypingException. Call
                ' IsNull(table.整理番号Column) first when the cell may be empty.
                Try 
                    Return CType(Me(Me.table様式第四.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The message is fixed text saying the 整理番号 cell of 様式第四 is DBNull. The
                    ' original exception travels as InnerException, so the cast's own details stay
                    ' available.
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing through the indexer lets the DataRow convert value to the column's
                ' DataType and raise ColumnChanging and ColumnChanged. It also marks an Unchanged
                ' row as Modified. Between BeginEdit and EndEdit, the change stays pending until
                ' EndEdit.
                Me(Me.table様式第四.整理番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as Integer, so a number keeps no leading zeros: a value entered as 0012 reads
        ''' back as 12, and any fixed width on a printed form has to be padded by the caller.
        ''' Integer tops out at 2147483647, so a larger ten-digit number overflows before it ever
        ''' reaches this setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1負担者番号() As Integer
            Get
                Try 
                    ' Same DBNull rule as 整理番号. A row whose 公費1負担者番号 cell is empty throws here, so
                    ' check IsNull on the column when 公費1 may be absent.
                    Return CType(Me(Me.table様式第四.公費1負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費1負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費1負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with 公費1負担者番号 by name only. Either cell can be empty on its own, so reading one
        ''' without error says nothing about the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1受給者番号() As Integer
            Get
                Try 
                    ' An empty 公費1受給者番号 cell raises StrongTypingException here, independently of
                    ' the 負担者番号 cell.
                    Return CType(Me(Me.table様式第四.公費1受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費1受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費1受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Integer rules as 公費1負担者番号: no leading zeros, Nothing written as 0, and an empty
        ''' cell throws on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費2負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費2負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費2負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The 公費2 recipient number, cast and stored the same way as the 公費1 pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費2受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費2受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費2受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Integer pattern for 公費3 as for 公費1 and 公費2. Nothing checks that 公費3 is filled only
        ''' when 公費1 and 公費2 are.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3負担者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費3負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費3負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費3負担者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The 公費3 recipient number. An empty cell throws on read, as with the other 公費 numbers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費3受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費3受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費3受給者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as String, unlike the 公費 numbers, so leading zeros and the exact length survive.
        ''' For example, '0000012345' reads back unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    ' CType from DBNull to String also raises InvalidCastException, so an empty
                    ' cell fails here rather than yielding an empty string or Nothing.
                    Return CType(Me(Me.table様式第四.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.被保険者番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A plain String cell. No check is made here on which characters it holds or on its
        ''' length.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.フリガナColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'フリガナ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.フリガナColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and returned as written. An empty cell throws on read, the same as every other
        ''' typed getter here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.氏名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '氏名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.氏名Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String, not a Date: nothing here parses or checks it. Sorting or comparing two values
        ''' is by text, which matches date order only when every value uses the same fixed-width
        ''' layout.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '生年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.生年月日Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any String is accepted. No set of allowed values is enforced by this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.性別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '性別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.性別Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as text with no check against a list of categories, so the value read back is
        ''' exactly what was written.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.要介護状態区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '要介護状態区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.要介護状態区分Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Start and end of the period are separate strings. Nothing here checks that 認定有効期間開始
        ''' comes before 認定有効期間終了.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間開始() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.認定有効期間開始Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '認定有効期間開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.認定有効期間開始Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' End of the period, stored independently of the start. An empty cell throws on read even
        ''' if the start is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間終了() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.認定有効期間終了Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '認定有効期間終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.認定有効期間終了Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A String like the other date-like fields, so the year and month are not split or
        ''' validated here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.実施年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '実施年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.実施年月Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Decimal keeps whole amounts exact. Assigning Nothing writes 0D, not DBNull, so an
        ''' amount cleared this way reads back as 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額合計() As Decimal
            Get
                Try 
                    ' CType to Decimal of DBNull.Value raises InvalidCastException, which becomes
                    ' StrongTypingException below.
                    Return CType(Me(Me.table様式第四.利用者負担額合計Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '利用者負担額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.利用者負担額合計Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of the cell behind 保険分請求額Column. Writing here and then reading through the
        ''' indexer with that column returns the same stored value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分請求額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.保険分請求額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '保険分請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.保険分請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of the 公費分請求額 cell, with the same Nothing-becomes-0D rule as 利用者負担額合計.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分請求額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費分請求額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費分請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費分請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal view of 公費分本人負担月額. The getter throws when the cell is empty, so callers that
        ''' allow a missing amount must test IsNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担月額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費分本人負担月額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費分本人負担月額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費分本人負担月額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer cell with no range check, so any Integer value, negative included, is stored
        ''' as given.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.給付Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' 枚中 and 枚目 are independent Integers. Nothing here keeps 枚目 between 1 and 枚中, so a row
        ''' with 枚目 3 and 枚中 2 is accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 枚中() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.枚中Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '枚中' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.枚中Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written separately from 枚中. Setting one never changes the other.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 枚目() As Integer
            Get
                Try 
                    ' An empty 枚目 cell throws StrongTypingException here even when 枚中 holds a
                    ' value.
                    Return CType(Me(Me.table様式第四.枚目Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '枚目' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.枚目Column) = value
            End Set
        End Property
        
    End Class
    
End Class
