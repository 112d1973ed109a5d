' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第二の三 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Any handler attached through this delegate must take the sending object as Object and a
    ''' 様式第二の三RowChangeEvent as its argument. Changing either parameter type changes the signature
    ''' every existing handler was written against, so all of them would have to change with it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第二の三RowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第二の三RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第二の三RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row the event concerns. It is assigned only in the constructor and read only
        ''' through Row, so after construction the argument cannot be pointed at another row.
        ''' </summary>
        Private eventRow As 様式第二の三Row
        
        ''' <summary>
        ''' Records which DataRowAction produced the event, such as Add, Change, Delete, Commit or
        ''' Rollback. Like eventRow, it is written once in the constructor and exposed read-only
        ''' through Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both values exactly as given, with no validation. If Nothing is passed for row,
        ''' the argument is still built and Row later returns Nothing, so a handler that
        ''' dereferences Row depends on the caller supplying a real row. DebuggerNonUserCode makes
        ''' the debugger step over this constructor by default, so a breakpoint placed inside it is
        ''' needed to stop here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第二の三Row, ByVal action As Global.System.Data.DataRowAction)
            ' Runs the EventArgs constructor first. EventArgs carries no data of its own, so all
            ' the state of this argument lives in the two fields set next.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the row stored by the constructor. The same property serves adds, changes and
        ''' deletions alike, so a handler should read Action before deciding what it may do with the
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第二の三Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the action stored by the constructor. A single handler can use it to branch, for
        ''' example treating DataRowAction.Add differently from DataRowAction.Delete, without
        ''' inspecting the row itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 様式第二の三DataTable
        
        ''' <summary>
        ''' Exposes the table's column object so callers can read or write a row through the
        ''' DataColumn rather than a name string, for example row(table.計画単位数2Column). This keeps
        ''' working if ColumnName is changed, because the lookup goes through the object instead of
        ''' matching text.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数2
            End Get
        End Property
        
        ''' <summary>
        ''' Each column accessor here is read-only and simply returns its field. The column set
        ''' therefore cannot be swapped out through these members. In this piece the 計画単位数 accessors
        ''' run from 2 to 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数3
            End Get
        End Property
        
        ''' <summary>
        ''' For filter expressions passed to DataTable.Select or DataView.RowFilter, which take
        ''' text, the ColumnName of the returned column can be used instead of retyping the name,
        ''' keeping the filter in step with the column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数4
            End Get
        End Property
        
        ''' <summary>
        ''' The 限度額管理対象単位数 accessors run from 1 to 4. This is the same four-member numbering used by
        ''' the 給付単位数, 単位数単価, 事業費請求額 and 利用者負担額 groups below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象単位数1
            End Get
        End Property
        
        ''' <summary>
        ''' Having the DataColumn allows a null check before conversion, for example
        ''' row.IsNull(table.限度額管理対象単位数2Column). Checking first avoids converting a DBNull value,
        ''' which fails for numeric types.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象単位数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象単位数3
            End Get
        End Property
        
        ''' <summary>
        ''' Each accessor returns one fixed column with no index parameter. Code that processes
        ''' members 1 to 4 of a group therefore has to name each property in turn, or collect them
        ''' into its own array first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象単位数4
            End Get
        End Property
        
        ''' <summary>
        ''' The 限度額管理対象外単位数 accessors repeat the 1-to-4 numbering. A member with a given suffix here
        ''' sits beside the member with the same suffix in the neighbouring four-member groups.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象外単位数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象外単位数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象外単位数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象外単位数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象外単位数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象外単位数3
            End Get
        End Property
        
        ''' <summary>
        ''' The DataColumn returned also carries DataType, AllowDBNull and MaxLength. A caller can
        ''' check what the column accepts before assigning, rather than finding out from an
        ''' exception raised at assignment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象外単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象外単位数4
            End Get
        End Property
        
        ''' <summary>
        ''' The 給付単位数 accessors run from 1 to 4, following the same numbering as the groups above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付単位数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付単位数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付単位数3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付単位数4
            End Get
        End Property
        
        ''' <summary>
        ''' 保険給付率 is the only rate column without a number. The 公費給付率 columns that follow are
        ''' numbered 1 to 3, and the 日数の割合 columns use that same 1-to-3 numbering.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険給付率
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費 rate accessors run from 1 to 3. The digit in the name matches the first digit of
        ''' the two-digit suffixes used by the 公費分単位数, 公費請求額 and 公費分本人負担 accessors further down.
        ''' </summary>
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
        ''' The 日数の割合 accessors are numbered 1 to 3, like the 給付率 columns just above, so each 公費
        ''' number has one rate column and one 日数の割合 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1日数の割合Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1日数の割合
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2日数の割合Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2日数の割合
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3日数の割合Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3日数の割合
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費分単位数 suffixes form a grid. The first digit runs 1 to 3 and the second digit runs 1
        ''' to 4, giving twelve accessors from 11 to 34. For example, suffix 23 has first digit 2
        ''' and second digit 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数14
            End Get
        End Property
        
        ''' <summary>
        ''' The second row of the grid begins here. Suffixes 21 to 24 share first digit 2, and their
        ''' second digits 1 to 4 line up with the second digits of 11 to 14 above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数24
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last row of the 公費分単位数 grid, suffixes 31 to 34. Across the whole grid the
        ''' second digit never exceeds 4, which matches the four-member groups elsewhere in the
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数32Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数33Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分単位数34
            End Get
        End Property
        
        ''' <summary>
        ''' The 単位数単価 accessors run from 1 to 4. As with every accessor here, the returned column's
        ''' DataType decides what can be stored, so assigning a value of another type is converted
        ''' or rejected by the DataRow, not by this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価4
            End Get
        End Property
        
        ''' <summary>
        ''' The 事業費請求額 accessors run from 1 to 4, in the same numbering as the 単位数単価 and 給付単位数
        ''' groups.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業費請求額1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業費請求額1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業費請求額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業費請求額2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業費請求額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業費請求額3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業費請求額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業費請求額4
            End Get
        End Property
        
        ''' <summary>
        ''' The 利用者負担額 accessors run from 1 to 4. This group closes the run of four-member groups
        ''' before the two-digit 公費 grids begin again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額4
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費請求額 accessors use the same three-by-four grid of suffixes as 公費分単位数, from 11 to
        ''' 34. A member here with a given suffix pairs by number with the 公費分単位数 member of that
        ''' suffix.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額14
            End Get
        End Property
        
        ''' <summary>
        ''' The second row of the 公費請求額 grid, suffixes 21 to 24.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額24
            End Get
        End Property
        
        ''' <summary>
        ''' The third row of the 公費請求額 grid, suffixes 31 to 34. This completes twelve accessors,
        ''' matching the twelve of the 公費分単位数 grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額32Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額33Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額34
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費分本人負担 accessors in this piece run from 11 to 14, which is the first row of the
        ''' same suffix grid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担14
            End Get
        End Property
        
        ''' <summary>
        ''' Attaches an already created row to this table. DataRowCollection.Add raises
        ''' ArgumentException if the row already belongs to this or another table. It can also throw
        ''' when the row breaks a constraint, such as a unique key or a column that disallows
        ''' DBNull. The table raises RowChanging and RowChanged with DataRowAction.Add as part of
        ''' the call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第二の三Row(ByVal row As 様式第二の三Row)
            ' Adding through Rows means the row takes part in the table's change tracking. Its
            ' RowState becomes Added until AcceptChanges or RejectChanges is called on it or its
            ' table.
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
