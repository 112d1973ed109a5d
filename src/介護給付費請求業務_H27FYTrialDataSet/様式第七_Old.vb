' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第七_Old that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Typed on 様式第七_OldRowChangeEvent rather than on the 様式第七 argument class, so a handler gets
    ''' Row already typed as 様式第七_OldRow and needs no cast; sender stays typed as Object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第七_OldRowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第七_OldRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第七_OldRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Filled once in the constructor and only read back through Row; nothing in this class
        ''' writes it afterwards, so every handler that shares one event object sees the same row.
        ''' </summary>
        Private eventRow As 様式第七_OldRow
        
        ''' <summary>
        ''' Holds the DataRowAction given at construction; values such as Change and Rollback let a
        ''' handler tell an edit from an undone edit before it reads the row.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第七_OldRow, ByVal action As Global.System.Data.DataRowAction)
            ' The EventArgs base constructor runs first; the two arguments are then stored as
            ' given with no check, so a Nothing row reaches handlers unchanged.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第七_OldRow
            Get
                ' Gives the row typed as 様式第七_OldRow, so a handler can read its typed members
                ' directly instead of casting a plain DataRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' DataRowAction carries FlagsAttribute, so comparing with = matches only the exact
                ' value passed in, while testing with And against one member also matches values
                ' that include that bit.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 様式第七_OldDataTable
        
        ''' <summary>
        ''' Each property in this class returns the DataColumn held in the like-named column field;
        ''' the column object can index a row directly, as row(col), which skips the name lookup
        ''' that row("name") performs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号14Column() As Global.System.Data.DataColumn
            Get
                ' The field is read on each call, so the property reflects whatever column object
                ' the field holds at that moment rather than one captured earlier.
                Return Me.column公費受給者番号14
            End Get
        End Property
        
        ''' <summary>
        ''' The 公費受給者番号 suffixes in this class run 14–15, 21–25 and 31–35, so code that forms these
        ''' column names in a loop must not assume one continuous range from 14 to 35.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号15
            End Get
        End Property
        
        ''' <summary>
        ''' First of the 21–25 run; as with every property in this class, the name is the field name
        ''' with its column prefix dropped and Column appended, e.g. column公費受給者番号21 becomes
        ''' 公費受給者番号21Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号21
            End Get
        End Property
        
        ''' <summary>
        ''' A DataColumn belongs to one table, so passing this column to a row of another table,
        ''' even 様式第七, throws ArgumentException instead of reading a same-named value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号22
            End Get
        End Property
        
        ''' <summary>
        ''' Its ColumnName is the text to use in DataTable.Select or DataView.RowFilter expressions,
        ''' which refer to columns by name rather than by object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号23
            End Get
        End Property
        
        ''' <summary>
        ''' When the column allows DBNull, test row.IsNull with this column before reading through
        ''' the untyped indexer, because an unset cell holds DBNull.Value rather than Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号24
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the 21–25 run; the next property jumps to 31.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号25Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号25
            End Get
        End Property
        
        ''' <summary>
        ''' Start of the 31–35 run, laid out the same way as the 21–25 run above it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号31
            End Get
        End Property
        
        ''' <summary>
        ''' Returning the DataColumn rather than a value leaves the choice of row to the caller; the
        ''' same column object serves every row of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号32Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号32
            End Get
        End Property
        
        ''' <summary>
        ''' DataType on the returned column reports the .NET type its values are stored as, which
        ''' decides what the untyped indexer hands back for this field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号33Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号33
            End Get
        End Property
        
        ''' <summary>
        ''' Because each property is a plain getter, it can be used without touching any row, for
        ''' instance to pass its ColumnName as a DataView.Sort expression.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号34
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the 公費受給者番号 columns exposed in this class; the 生年月日 slots follow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号35Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号35
            End Get
        End Property
        
        ''' <summary>
        ''' From here the table repeats its fields in numbered slots 1 to 5, one property per slot;
        ''' a value belonging to slot n sits in the column whose name ends in n, so the five slots
        ''' of one row are read through five different columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日1
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal on the returned column gives its position in the table's Columns collection,
        ''' usable as row(index); that position depends on the order in which the table adds its
        ''' columns, not on the order of these properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日2
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 3 of 生年月日; slot numbers in this group run 1–5 with no gaps, unlike the 公費受給者番号
        ''' suffixes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日4
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the 生年月日 slots; the 要介護状態区分 slots 1–5 follow with the same one-property-per-slot
        ''' layout.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日5
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 1 of 要介護状態区分, the second of the slot groups that run 1 to 5.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分1
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 2 of 要介護状態区分; every slot group from 生年月日 onward uses the same suffixes 1 to 5.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分3
            End Get
        End Property
        
        ''' <summary>
        ''' Passing this column to row.SetColumnError records a message against that cell, which
        ''' row.GetColumnError then returns for the same column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分5
            End Get
        End Property
        
        ''' <summary>
        ''' From here フリガナn and 氏名n alternate, so the two columns for one slot sit next to each
        ''' other; suffix 1 pairs フリガナ1 with 氏名1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnフリガナ1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名1
            End Get
        End Property
        
        ''' <summary>
        ''' Reading through the column returns the row's Current version; row(col,
        ''' DataRowVersion.Original) gives the value as it stood at the last AcceptChanges.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnフリガナ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名2
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 3 of the pair, directly after 氏名2; the column order in this class follows the
        ''' pairs, not all フリガナ columns first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナ3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnフリガナ3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名3
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 4's フリガナ; the matching 氏名4 is the property right after it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナ4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnフリガナ4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナ5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnフリガナ5
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the フリガナ/氏名 pairs; the 性別 slots follow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名5
            End Get
        End Property
        
        ''' <summary>
        ''' Beginning of the 性別 slots, one column for each suffix 1 to 5, with no paired column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別2
            End Get
        End Property
        
        ''' <summary>
        ''' Middle of the 性別 slots; values are reached through the column just as in the other
        ''' groups, with no separate typed accessor in this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column性別5
            End Get
        End Property
        
        ''' <summary>
        ''' Start and end columns alternate from here: 認定有効期間開始n is followed by 認定有効期間終了n, so slot
        ''' n's period is read from the two columns that share suffix n.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了1
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 2 start; code that compares a start with an end must take both from the same
        ''' suffix, since 開始2 paired with 終了1 would mix two slots.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了2
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 3 start; its end is 認定有効期間終了3 below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了3
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 4 start, followed by its end column; the same start-then-end order holds for all
        ''' five slots.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間開始5
            End Get
        End Property
        
        ''' <summary>
        ''' Closes the 認定有効期間 pairs; the 担当介護支援専門員番号 slots begin next.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了5
            End Get
        End Property
        
        ''' <summary>
        ''' Five 担当介護支援専門員番号 columns, suffixes 1 to 5, laid out like the single-column slot groups
        ''' above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当介護支援専門員番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当介護支援専門員番号2
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 3 of 担当介護支援専門員番号; the suffix, not the position among these properties, is what ties
        ''' it to the other slot-3 columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当介護支援専門員番号3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当介護支援専門員番号4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当介護支援専門員番号5
            End Get
        End Property
        
        ''' <summary>
        ''' The 居宅サービス計画届出年月日 slots 1–5 follow the same single-column pattern; like every accessor
        ''' here, they return the column only, not a value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画届出年月日1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画届出年月日1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画届出年月日2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画届出年月日2
            End Get
        End Property
        
        ''' <summary>
        ''' Middle slot of 居宅サービス計画届出年月日, matched by suffix with the third slot of the other groups.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画届出年月日3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画届出年月日3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画届出年月日4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画届出年月日4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画届出年月日5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画届出年月日5
            End Get
        End Property
        
        ''' <summary>
        ''' The サービスコード slots 1–5 are the last group, so code that walks all groups slot by slot
        ''' ends with サービスコード5.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード2
            End Get
        End Property
        
        ''' <summary>
        ''' Slot 3 of サービスコード; the row's cell for it is read or written with row(this column).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード5Column() As Global.System.Data.DataColumn
            Get
                ' Final accessor of the class; a column added to the table needs both a field and
                ' a property shaped like this one to be reachable the same way.
                Return Me.columnサービスコード5
            End Get
        End Property
        
    End Class
    
    Partial Public Class 様式第七_OldRow
        
        ''' <summary>
        ''' DataRowBuilder has no public constructor, so only the DataTable machinery can supply rb;
        ''' Friend also keeps code outside this assembly from calling New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The DataRow base constructor must run first, because it attaches the row to its
            ' table, and Me.Table has nothing to cast until it has done so.
            MyBase.New(rb)
            ' CType converts the untyped Table reference to 様式第七_OldDataTable and throws
            ' InvalidCastException if the builder came from any other table class; the result is
            ' kept in the field so later members of this row can reach the typed table without
            ' repeating the cast.
            Me.table様式第七_Old = CType(Me.Table,様式第七_OldDataTable)
        End Sub
        
    End Class
    
End Class
