' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第五 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handler signature for row-change notifications on table 様式第五. A subscriber receives the
    ''' raising object as sender and a 様式第五RowChangeEvent that carries the affected row and its
    ''' DataRowAction, so the handler gets the typed row without casting from a plain
    ''' DataRowChangeEventArgs.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第五RowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第五RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第五RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row this event is about. Only the constructor writes it, so Row returns the same row
        ''' for the whole life of the argument object.
        ''' </summary>
        Private eventRow As 様式第五Row
        
        ''' <summary>
        ''' The kind of change that happened to the row, such as DataRowAction.Add, Change or
        ''' Delete. Like eventRow, it is written only by the constructor, which keeps the two values
        ''' consistent with each other.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Builds the event argument from a row and an action and stores both exactly as given.
        ''' There is no validation: a Nothing row or any DataRowAction value is accepted and handed
        ''' back unchanged by Row and Action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第五Row, ByVal action As Global.System.Data.DataRowAction)
            ' Runs the EventArgs base constructor first. EventArgs carries no data of its own, so
            ' the two fields set below are the whole payload of the event.
            MyBase.New
            ' Assigned before eventAction, but the order does not matter because neither field is
            ' read while the constructor runs.
            Me.eventRow = row
            ' After this line the object has no other way to change either field, so a handler can
            ' read Action several times and always get the same answer.
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Read-only access to the row passed to the constructor. Handlers use it to inspect the
        ''' 様式第五 row's values. It returns Nothing if the event was built with Nothing, so a
        ''' defensive handler should check before use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第五Row
            Get
                ' Returns the stored reference with no lookup or recomputation, so calling this
                ' property is cheap.
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets a handler branch on the kind of change, for example doing work only when Action
        ''' equals DataRowAction.Add. The value is exactly the one given to the constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the stored enum value. DataRowAction is a flags enumeration, so a
                ' combined value passed to the constructor comes back unchanged as well.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 様式第五DataTable
        
        ''' <summary>
        ''' Exposes the DataColumn object for 回数3 so that code can index a row by column object, as
        ''' in row(table.回数3Column), instead of by a name string. The DebuggerNonUserCode attribute
        ''' makes the debugger step over this getter when Just My Code is enabled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数3Column() As Global.System.Data.DataColumn
            Get
                ' Returns the field as it stands. The property has no setter, so callers can read
                ' the column's name, type or expression but cannot replace the column object held
                ' by the table.
                Return Me.column回数3
            End Get
        End Property
        
        ''' <summary>
        ''' Same pattern as 回数3Column. In this table the 回数 columns run from 3 to 5, so there is no
        ''' 回数1Column or 回数2Column among these members.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数4Column() As Global.System.Data.DataColumn
            Get
                ' An unassigned field yields Nothing, and indexing a row with Nothing fails, so
                ' read this only after the column field has been set.
                Return Me.column回数4
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the 回数 columns. Code that walks them by number should stop at 5.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 回数5Column() As Global.System.Data.DataColumn
            Get
                ' Returns the column object itself rather than its value. To get the value for a
                ' given row, index that row with this column.
                Return Me.column回数5
            End Get
        End Property
        
        ''' <summary>
        ''' First of five numbered 保険分単位数 columns, 1 to 5, which are followed by a separate 保険分単位数合計
        ''' column. The numbered properties all follow the same getter pattern, so a loop over
        ''' suffixes 1 to 5 can reach them by the names 保険分単位数1 to 保険分単位数5 through the table's
        ''' Columns collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分単位数1Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分単位数1 unchanged. No value is computed here, so any relation
                ' between the numbered columns and the 合計 column is not maintained by this code.
                Return Me.column保険分単位数1
            End Get
        End Property
        
        ''' <summary>
        ''' Second of the numbered 保険分単位数 columns, with the same read-only getter shape as the
        ''' first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分単位数2Column() As Global.System.Data.DataColumn
            Get
                ' Because the getter only returns the field, reading it has no side effect on the
                ' table or its rows.
                Return Me.column保険分単位数2
            End Get
        End Property
        
        ''' <summary>
        ''' Third numbered 保険分単位数 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分単位数3Column() As Global.System.Data.DataColumn
            Get
                ' Returns the field directly, giving Nothing if it was never assigned.
                Return Me.column保険分単位数3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth numbered 保険分単位数 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分単位数4Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分単位数4 as stored.
                Return Me.column保険分単位数4
            End Get
        End Property
        
        ''' <summary>
        ''' Fifth and last numbered 保険分単位数 column. The series has no sixth member.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分単位数5Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分単位数5 as stored.
                Return Me.column保険分単位数5
            End Get
        End Property
        
        ''' <summary>
        ''' The 保険分単位数 column without a number, kept apart from suffixes 1 to 5. Nothing in this
        ''' getter totals the numbered columns; whatever value a row holds here is whatever was
        ''' written to it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分単位数合計Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分単位数合計 with no derivation.
                Return Me.column保険分単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' Start of the 公費回数 columns, whose two-digit suffixes form three runs of five: 11 to 15,
        ''' 21 to 25 and 31 to 35. For example, 23 is the third member of the second run. Code that
        ''' builds these names should pair an outer digit 1 to 3 with an inner digit 1 to 5, so 16
        ''' or 20 never exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数11Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数11 as stored.
                Return Me.column公費回数11
            End Get
        End Property
        
        ''' <summary>
        ''' Second member of the first 公費回数 run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数12Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数12 unchanged.
                Return Me.column公費回数12
            End Get
        End Property
        
        ''' <summary>
        ''' Third member of the first run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数13Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数13 unchanged.
                Return Me.column公費回数13
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth member of the first run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数14Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数14 unchanged.
                Return Me.column公費回数14
            End Get
        End Property
        
        ''' <summary>
        ''' Last member of the first run. The next property jumps to suffix 21, not 16.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数15Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数15 unchanged.
                Return Me.column公費回数15
            End Get
        End Property
        
        ''' <summary>
        ''' First member of the second 公費回数 run, suffix 21.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数21Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数21 unchanged.
                Return Me.column公費回数21
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 22, second member of the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数22Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数22 unchanged.
                Return Me.column公費回数22
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 23, third member of the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数23Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数23 unchanged.
                Return Me.column公費回数23
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 24, fourth member of the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数24Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数24 unchanged.
                Return Me.column公費回数24
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 25 closes the second run. The next property jumps to 31.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数25Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数25 unchanged.
                Return Me.column公費回数25
            End Get
        End Property
        
        ''' <summary>
        ''' First member of the third and final 公費回数 run, suffix 31.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数31Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数31 unchanged.
                Return Me.column公費回数31
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 32 of the third run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数32Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数32 unchanged.
                Return Me.column公費回数32
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 33 of the third run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数33Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数33 unchanged.
                Return Me.column公費回数33
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 34 of the third run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数34Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数34 unchanged.
                Return Me.column公費回数34
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 35, the last 公費回数 column. In total the series has fifteen members.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費回数35Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費回数35 unchanged.
                Return Me.column公費回数35
            End Get
        End Property
        
        ''' <summary>
        ''' Start of the 公費分単位数 columns. They use the same three-runs-of-five suffix scheme as 公費回数:
        ''' 11 to 15, 21 to 25 and 31 to 35. For example, 公費回数23Column and 公費分単位数23Column share
        ''' suffix 23, so code can pair the two series by suffix.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数11Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数11 as stored.
                Return Me.column公費分単位数11
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 12 of the first 公費分単位数 run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数12Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数12 unchanged.
                Return Me.column公費分単位数12
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 13 of the first run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数13Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数13 unchanged.
                Return Me.column公費分単位数13
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 14 of the first run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数14Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数14 unchanged.
                Return Me.column公費分単位数14
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 15 closes the first run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数15Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数15 unchanged.
                Return Me.column公費分単位数15
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 21 opens the second 公費分単位数 run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数21Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数21 unchanged.
                Return Me.column公費分単位数21
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 22 of the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数22Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数22 unchanged.
                Return Me.column公費分単位数22
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 23 of the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数23Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数23 unchanged.
                Return Me.column公費分単位数23
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 24 of the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数24Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数24 unchanged.
                Return Me.column公費分単位数24
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 25 closes the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数25Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数25 unchanged.
                Return Me.column公費分単位数25
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 31 opens the third 公費分単位数 run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数31Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数31 unchanged.
                Return Me.column公費分単位数31
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 32 of the third run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数32Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数32 unchanged.
                Return Me.column公費分単位数32
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 33 of the third run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数33Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数33 unchanged.
                Return Me.column公費分単位数33
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 34 of the third run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数34Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数34 unchanged.
                Return Me.column公費分単位数34
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 35, the fifteenth and last numbered 公費分単位数 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数35Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数35 unchanged.
                Return Me.column公費分単位数35
            End Get
        End Property
        
        ''' <summary>
        ''' The unnumbered 公費分単位数 column that follows the fifteen numbered ones. As with 保険分単位数合計,
        ''' this getter neither sums nor checks the numbered columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分単位数合計Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分単位数合計 as stored.
                Return Me.column公費分単位数合計
            End Get
        End Property
        
        ''' <summary>
        ''' First of five 摘要 columns, numbered 1 to 5 with single-digit suffixes, unlike the
        ''' two-digit 公費 series above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要1Column() As Global.System.Data.DataColumn
            Get
                ' Returns column摘要1 as stored.
                Return Me.column摘要1
            End Get
        End Property
        
        ''' <summary>
        ''' Second 摘要 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要2Column() As Global.System.Data.DataColumn
            Get
                ' Returns column摘要2 unchanged.
                Return Me.column摘要2
            End Get
        End Property
        
        ''' <summary>
        ''' Third 摘要 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要3Column() As Global.System.Data.DataColumn
            Get
                ' Returns column摘要3 unchanged.
                Return Me.column摘要3
            End Get
        End Property
        
        ''' <summary>
        ''' Fourth 摘要 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要4Column() As Global.System.Data.DataColumn
            Get
                ' Returns column摘要4 unchanged.
                Return Me.column摘要4
            End Get
        End Property
        
        ''' <summary>
        ''' Fifth and last 摘要 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要5Column() As Global.System.Data.DataColumn
            Get
                ' Returns column摘要5 unchanged.
                Return Me.column摘要5
            End Get
        End Property
        
        ''' <summary>
        ''' From here to 公費分特定治療利用者負担額Column, the columns are single, unnumbered ones, each exposed
        ''' by the same read-only getter over its own field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数Column() As Global.System.Data.DataColumn
            Get
                ' Returns column計画単位数 as stored.
                Return Me.column計画単位数
            End Get
        End Property
        
        ''' <summary>
        ''' 限度額管理対象単位数 and the next property, 限度額管理対象外単位数, differ only by 外 in the middle of the
        ''' name, so check the exact property name when editing code that uses either one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数Column() As Global.System.Data.DataColumn
            Get
                ' Returns column限度額管理対象単位数 unchanged.
                Return Me.column限度額管理対象単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Partner of the previous property; see the note there about the near-identical names.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象外単位数Column() As Global.System.Data.DataColumn
            Get
                ' Returns column限度額管理対象外単位数 unchanged.
                Return Me.column限度額管理対象外単位数
            End Get
        End Property
        
        ''' <summary>
        ''' 給付単位数保険分 is followed by 給付単位数公費分. The two form a 保険分/公費分 pair, a split that recurs in
        ''' the 請求額 and 利用者負担額 columns below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数保険分Column() As Global.System.Data.DataColumn
            Get
                ' Returns column給付単位数保険分 unchanged.
                Return Me.column給付単位数保険分
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費分 half of the 給付単位数 pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数公費分Column() As Global.System.Data.DataColumn
            Get
                ' Returns column給付単位数公費分 unchanged.
                Return Me.column給付単位数公費分
            End Get
        End Property
        
        ''' <summary>
        ''' Starts four 給付率 columns: one 保険 column and then 公費1 to 公費3. The 公費 numbering here is one
        ''' digit from 1 to 3, matching the outer digit of the 公費回数 suffixes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険給付率Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険給付率 as stored.
                Return Me.column保険給付率
            End Get
        End Property
        
        ''' <summary>
        ''' 公費1 給付率 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1給付率Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費1給付率 unchanged.
                Return Me.column公費1給付率
            End Get
        End Property
        
        ''' <summary>
        ''' 公費2 給付率 column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2給付率Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費2給付率 unchanged.
                Return Me.column公費2給付率
            End Get
        End Property
        
        ''' <summary>
        ''' 公費3 給付率 column, the last of the four.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3給付率Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費3給付率 unchanged.
                Return Me.column公費3給付率
            End Get
        End Property
        
        ''' <summary>
        ''' Single 請求額 column, separate from the 保険分/公費分 請求額 pair that follows 単位数単価.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求額Column() As Global.System.Data.DataColumn
            Get
                ' Returns column請求額 unchanged.
                Return Me.column請求額
            End Get
        End Property
        
        ''' <summary>
        ''' 単位数単価 column. The getter only exposes it; no multiplication against any 単位数 column
        ''' happens in this code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価Column() As Global.System.Data.DataColumn
            Get
                ' Returns column単位数単価 unchanged.
                Return Me.column単位数単価
            End Get
        End Property
        
        ''' <summary>
        ''' 保険請求額 split into 保険分 and 公費分, following the same pairing as 給付単位数.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額保険分Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険請求額保険分 unchanged.
                Return Me.column保険請求額保険分
            End Get
        End Property
        
        ''' <summary>
        ''' 公費分 half of the 保険請求額 pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額公費分Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険請求額公費分 unchanged.
                Return Me.column保険請求額公費分
            End Get
        End Property
        
        ''' <summary>
        ''' 利用者負担額 split into 保険分 and 公費分.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額保険分Column() As Global.System.Data.DataColumn
            Get
                ' Returns column利用者負担額保険分 unchanged.
                Return Me.column利用者負担額保険分
            End Get
        End Property
        
        ''' <summary>
        ''' 公費分 half of the 利用者負担額 pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額公費分Column() As Global.System.Data.DataColumn
            Get
                ' Returns column利用者負担額公費分 unchanged.
                Return Me.column利用者負担額公費分
            End Get
        End Property
        
        ''' <summary>
        ''' Starts two parallel sets of four 特定治療 columns. The 保険分 set comes first and the 公費分 set
        ''' follows, each in the order 給付単位数, 給付率, 請求額, 利用者負担額.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分特定治療給付単位数Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分特定治療給付単位数 unchanged.
                Return Me.column保険分特定治療給付単位数
            End Get
        End Property
        
        ''' <summary>
        ''' 給付率 member of the 保険分 特定治療 set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分特定治療給付率Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分特定治療給付率 unchanged.
                Return Me.column保険分特定治療給付率
            End Get
        End Property
        
        ''' <summary>
        ''' 請求額 member of the 保険分 特定治療 set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分特定治療請求額Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分特定治療請求額 unchanged.
                Return Me.column保険分特定治療請求額
            End Get
        End Property
        
        ''' <summary>
        ''' 利用者負担額 member, which closes the 保険分 特定治療 set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分特定治療利用者負担額Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分特定治療利用者負担額 unchanged.
                Return Me.column保険分特定治療利用者負担額
            End Get
        End Property
        
        ''' <summary>
        ''' 給付単位数 member, which opens the 公費分 特定治療 set in the same order as the 保険分 set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分特定治療給付単位数Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分特定治療給付単位数 unchanged.
                Return Me.column公費分特定治療給付単位数
            End Get
        End Property
        
        ''' <summary>
        ''' 給付率 member of the 公費分 特定治療 set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分特定治療給付率Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分特定治療給付率 unchanged.
                Return Me.column公費分特定治療給付率
            End Get
        End Property
        
        ''' <summary>
        ''' 請求額 member of the 公費分 特定治療 set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分特定治療請求額Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分特定治療請求額 unchanged.
                Return Me.column公費分特定治療請求額
            End Get
        End Property
        
        ''' <summary>
        ''' 利用者負担額 member, which closes the 公費分 特定治療 set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分特定治療利用者負担額Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費分特定治療利用者負担額 unchanged.
                Return Me.column公費分特定治療利用者負担額
            End Get
        End Property
        
        ''' <summary>
        ''' Starts several four-column series that all run from 1 to 4: サービス内容, サービスコード, 費用単価,
        ''' 負担限度額, 日数, 費用額 and 保険分. The same suffix across series lines up, so サービス内容2 and サービスコード2
        ''' share index 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容1Column() As Global.System.Data.DataColumn
            Get
                ' Returns columnサービス内容1 as stored.
                Return Me.columnサービス内容1
            End Get
        End Property
        
        ''' <summary>
        ''' サービス内容 index 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容2Column() As Global.System.Data.DataColumn
            Get
                ' Returns columnサービス内容2 unchanged.
                Return Me.columnサービス内容2
            End Get
        End Property
        
        ''' <summary>
        ''' サービス内容 index 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容3Column() As Global.System.Data.DataColumn
            Get
                ' Returns columnサービス内容3 unchanged.
                Return Me.columnサービス内容3
            End Get
        End Property
        
        ''' <summary>
        ''' サービス内容 index 4, the last one. None of these series has a fifth member.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス内容4Column() As Global.System.Data.DataColumn
            Get
                ' Returns columnサービス内容4 unchanged.
                Return Me.columnサービス内容4
            End Get
        End Property
        
        ''' <summary>
        ''' サービスコード index 1, parallel to サービス内容1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード1Column() As Global.System.Data.DataColumn
            Get
                ' Returns columnサービスコード1 unchanged.
                Return Me.columnサービスコード1
            End Get
        End Property
        
        ''' <summary>
        ''' サービスコード index 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード2Column() As Global.System.Data.DataColumn
            Get
                ' Returns columnサービスコード2 unchanged.
                Return Me.columnサービスコード2
            End Get
        End Property
        
        ''' <summary>
        ''' サービスコード index 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード3Column() As Global.System.Data.DataColumn
            Get
                ' Returns columnサービスコード3 unchanged.
                Return Me.columnサービスコード3
            End Get
        End Property
        
        ''' <summary>
        ''' サービスコード index 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード4Column() As Global.System.Data.DataColumn
            Get
                ' Returns columnサービスコード4 unchanged.
                Return Me.columnサービスコード4
            End Get
        End Property
        
        ''' <summary>
        ''' 費用単価 index 1, first of four.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価1Column() As Global.System.Data.DataColumn
            Get
                ' Returns column費用単価1 unchanged.
                Return Me.column費用単価1
            End Get
        End Property
        
        ''' <summary>
        ''' 費用単価 index 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価2Column() As Global.System.Data.DataColumn
            Get
                ' Returns column費用単価2 unchanged.
                Return Me.column費用単価2
            End Get
        End Property
        
        ''' <summary>
        ''' 費用単価 index 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価3Column() As Global.System.Data.DataColumn
            Get
                ' Returns column費用単価3 unchanged.
                Return Me.column費用単価3
            End Get
        End Property
        
        ''' <summary>
        ''' 費用単価 index 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価4Column() As Global.System.Data.DataColumn
            Get
                ' Returns column費用単価4 unchanged.
                Return Me.column費用単価4
            End Get
        End Property
        
        ''' <summary>
        ''' 負担限度額 index 1, first of four.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額1Column() As Global.System.Data.DataColumn
            Get
                ' Returns column負担限度額1 unchanged.
                Return Me.column負担限度額1
            End Get
        End Property
        
        ''' <summary>
        ''' 負担限度額 index 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額2Column() As Global.System.Data.DataColumn
            Get
                ' Returns column負担限度額2 unchanged.
                Return Me.column負担限度額2
            End Get
        End Property
        
        ''' <summary>
        ''' 負担限度額 index 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額3Column() As Global.System.Data.DataColumn
            Get
                ' Returns column負担限度額3 unchanged.
                Return Me.column負担限度額3
            End Get
        End Property
        
        ''' <summary>
        ''' 負担限度額 index 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額4Column() As Global.System.Data.DataColumn
            Get
                ' Returns column負担限度額4 unchanged.
                Return Me.column負担限度額4
            End Get
        End Property
        
        ''' <summary>
        ''' 日数 index 1, first of four.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数1Column() As Global.System.Data.DataColumn
            Get
                ' Returns column日数1 unchanged.
                Return Me.column日数1
            End Get
        End Property
        
        ''' <summary>
        ''' 日数 index 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数2Column() As Global.System.Data.DataColumn
            Get
                ' Returns column日数2 unchanged.
                Return Me.column日数2
            End Get
        End Property
        
        ''' <summary>
        ''' 日数 index 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数3Column() As Global.System.Data.DataColumn
            Get
                ' Returns column日数3 unchanged.
                Return Me.column日数3
            End Get
        End Property
        
        ''' <summary>
        ''' 日数 index 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数4Column() As Global.System.Data.DataColumn
            Get
                ' Returns column日数4 unchanged.
                Return Me.column日数4
            End Get
        End Property
        
        ''' <summary>
        ''' 費用額 index 1. The getter does not derive it from 費用単価1 and 日数1; it only returns the
        ''' column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額1Column() As Global.System.Data.DataColumn
            Get
                ' Returns column費用額1 unchanged.
                Return Me.column費用額1
            End Get
        End Property
        
        ''' <summary>
        ''' 費用額 index 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額2Column() As Global.System.Data.DataColumn
            Get
                ' Returns column費用額2 unchanged.
                Return Me.column費用額2
            End Get
        End Property
        
        ''' <summary>
        ''' 費用額 index 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額3Column() As Global.System.Data.DataColumn
            Get
                ' Returns column費用額3 unchanged.
                Return Me.column費用額3
            End Get
        End Property
        
        ''' <summary>
        ''' 費用額 index 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額4Column() As Global.System.Data.DataColumn
            Get
                ' Returns column費用額4 unchanged.
                Return Me.column費用額4
            End Get
        End Property
        
        ''' <summary>
        ''' 保険分 index 1. This unnumbered-stem series is distinct from 保険分単位数1 above, so search for
        ''' the full property name when changing it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分1Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分1 unchanged.
                Return Me.column保険分1
            End Get
        End Property
        
        ''' <summary>
        ''' 保険分 index 2.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分2Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分2 unchanged.
                Return Me.column保険分2
            End Get
        End Property
        
        ''' <summary>
        ''' 保険分 index 3.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分3Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分3 unchanged.
                Return Me.column保険分3
            End Get
        End Property
        
        ''' <summary>
        ''' 保険分 index 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分4Column() As Global.System.Data.DataColumn
            Get
                ' Returns column保険分4 unchanged.
                Return Me.column保険分4
            End Get
        End Property
        
        ''' <summary>
        ''' Start of the 公費日数 columns, which use two-digit suffixes whose inner digit runs 1 to 4
        ''' rather than 1 to 5. Only nine members are exposed here: 11 to 14, 21 to 24, and then 31
        ''' alone, so code looping over outer digit 3 finds only suffix 31 among these properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数11Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数11 as stored.
                Return Me.column公費日数11
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 12 of the first 公費日数 run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数12Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数12 unchanged.
                Return Me.column公費日数12
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 13 of the first run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数13Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数13 unchanged.
                Return Me.column公費日数13
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 14 closes the first run, one short of the five-member 公費回数 runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数14Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数14 unchanged.
                Return Me.column公費日数14
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 21 opens the second 公費日数 run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数21Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数21 unchanged.
                Return Me.column公費日数21
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 22 of the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数22Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数22 unchanged.
                Return Me.column公費日数22
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 23 of the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数23Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数23 unchanged.
                Return Me.column公費日数23
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 24 closes the second run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数24Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数24 unchanged.
                Return Me.column公費日数24
            End Get
        End Property
        
        ''' <summary>
        ''' Suffix 31, the only member of the third 公費日数 run among these properties and the last
        ''' column accessor in this part of 様式第五DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費日数31Column() As Global.System.Data.DataColumn
            Get
                ' Returns column公費日数31 as stored, or Nothing if the field was never assigned.
                Return Me.column公費日数31
            End Get
        End Property
        
    End Class
    
End Class
