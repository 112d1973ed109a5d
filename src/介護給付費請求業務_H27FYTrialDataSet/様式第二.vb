' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第二 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Gives typed access to the 様式第二 table of the typed DataSet through three pieces: a row-change
    ''' delegate with its event-argument class, read-only accessors on the table class that return
    ''' its DataColumn objects, and, on the row class, a builder-based constructor plus strongly
    ''' typed getters and setters. A typed property on a row reaches its data in three steps. It
    ''' takes the typed table reference the row cached when it was built, asks that table for the
    ''' matching DataColumn through an accessor property, then reads or writes the row's indexer
    ''' with that column. Getters convert the stored Object with CType and turn the
    ''' InvalidCastException a DBNull value raises into a StrongTypingException. The row constructor
    ''' must run the base DataRow constructor before it reads Me.Table, because every typed getter
    ''' and setter relies on the table reference set there.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第二RowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第二RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第二RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event concerns. Only the constructor writes this field. Row returns the
        ''' reference itself, so a handler that edits the returned row edits the live row held by
        ''' the table, not a copy.
        ''' </summary>
        Private eventRow As 様式第二Row
        
        ''' <summary>
        ''' Holds the DataRowAction exactly as passed in, for example Add, Change, Delete or Commit.
        ''' DataRowAction is a flags enum and nothing here checks the value, so a combined value
        ''' passes through unchanged to handlers.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both arguments without checks. A Nothing row is accepted and comes back as
        ''' Nothing from Row, so handlers that dereference Row depend on the caller passing a real
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第二Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' These two assignments are the only writes to the fields in this class. An instance
            ' therefore cannot change after construction, so one argument object can be handed to
            ' several handlers in turn without one handler altering what the next sees.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the stored row reference with no null check and no copying. Reading a column
        ''' through it in a handler reads the row's current version, which during a change can
        ''' already hold the new value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第二Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers usually branch on this value. For instance, a handler interested only in new
        ''' rows compares it with DataRowAction.Add and ignores Change, Delete and Commit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 様式第二DataTable
        
        ''' <summary>
        ''' Each ...Column property in this class returns the DataColumn the table keeps in the
        ''' matching column... field. It does no lookup by name, so indexing a row with
        ''' row(table.名称2Column) avoids a search of the table's column collection on each access. A
        ''' misspelt property also fails at compile time, where a misspelt string name would fail
        ''' only at run time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 名称2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名称2
            End Get
        End Property
        
        ''' <summary>
        ''' Same pattern as 名称2Column. The returned object also carries the column's metadata, such
        ''' as DataType, AllowDBNull, MaxLength and Caption, which a caller can read instead of
        ''' hard-coding it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 名称3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名称3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 名称4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column名称4
            End Get
        End Property
        
        ''' <summary>
        ''' The サービス実日数 columns come as four separate properties numbered 1 to 4, as do the 計画単位数,
        ''' 限度額管理対象単位数, 限度額管理対象外単位数 and 給付単位数 families that follow. Code that treats the numbered
        ''' columns alike has to name each property in turn, because this class offers nothing that
        ''' selects a column by its number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス実日数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス実日数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス実日数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス実日数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス実日数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス実日数3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス実日数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス実日数4
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 計画単位数1 column object. Comparing it with another column by reference, for
        ''' example inside a ColumnChanged handler that tests e.Column Is table.計画単位数1Column, is
        ''' exact because the property always returns the same field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数4
            End Get
        End Property
        
        ''' <summary>
        ''' The 限度額管理対象単位数 family also runs 1 to 4. Keep the number in step with sibling families,
        ''' for example 計画単位数1 beside 限度額管理対象単位数1, because nothing in these accessors ties the
        ''' numbered columns to one another.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象単位数1
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象単位数4
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 限度額管理対象外単位数1 column. Its Ordinal property gives the column's position in the
        ''' table, which is what positional row access such as row.ItemArray uses. That position
        ''' depends on the order in which the columns were added to the table, not on the order of
        ''' these properties.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象外単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象外単位数4
            End Get
        End Property
        
        ''' <summary>
        ''' The 給付単位数 accessors, numbered 1 to 4, follow the same single-field pattern. The column's
        ''' DataType decides which .NET type a value read through row(table.給付単位数1Column) has before
        ''' any conversion.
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
        ''' Returns the column behind 保険給付率. The accessor says nothing about whether the rate is
        ''' stored as a whole number or a fraction, so check DataType on the returned column before
        ''' casting a value read from it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険給付率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険給付率
            End Get
        End Property
        
        ''' <summary>
        ''' 公費1給付率 to 公費3給付率 form a three-member family. Here the digit is 1, 2 or 3, unlike the
        ''' four-member families above. The same digit appears in 公費1日数の割合 and as the first digit of
        ''' the two-digit 公費 column names further down.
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
        ''' Returns the column behind 公費1日数の割合. As with the rate columns, read DataType on the
        ''' returned column before converting a value taken from it, because the stored form is not
        ''' visible from the accessor.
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
        ''' The 公費分単位数 family has twelve accessors with two-digit suffixes. The first digit runs 1
        ''' to 3 and the second runs 1 to 4, giving 11 to 14, 21 to 24 and 31 to 34. For example,
        ''' 公費分単位数23 pairs the 2 used by 公費2給付率 with the 3 used by the four-member families such as
        ''' 給付単位数3.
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
        ''' Start of the 2x block of 公費分単位数. It matches the 公費2 columns in its first digit and runs
        ''' 21 to 24 in its second.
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
        ''' Start of the 3x block, 公費分単位数31 to 34, which completes the grid of three times four
        ''' columns begun at 公費分単位数11.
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
        ''' Returns the 単位数単価1 column. To read a value as it was before pending edits, pass
        ''' DataRowVersion.Original as a second index, as in row(table.単位数単価1Column,
        ''' DataRowVersion.Original). That version exists only after AcceptChanges has run on the
        ''' row; on a newly added row, asking for it throws VersionNotFoundException.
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
        ''' Returns the 保険請求額1 column. Aggregates such as table.Compute take the column's ColumnName
        ''' inside the expression string, not the property name, so read ColumnName from this object
        ''' instead of retyping it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額1Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額4
            End Get
        End Property
        
        ''' <summary>
        ''' The 利用者負担額 accessors, numbered 1 to 4, follow the same pattern. A DataView sort or
        ''' RowFilter string also refers to the column by ColumnName, so the returned object's
        ''' ColumnName is the reliable value to build such strings from.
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
        ''' The 公費請求額 family repeats the twelve-member grid of 公費分単位数: first digit 1 to 3, second
        ''' digit 1 to 4, suffixes 11 to 34. Code copying values between the two grids has to keep
        ''' both digits aligned, for example 公費分単位数32 with 公費請求額32.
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
        ''' 公費請求額21 begins the second row of the grid. It follows the same single-field accessor
        ''' pattern as the other entries.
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
        ''' 公費請求額31 begins the last row of the grid, ending at 公費請求額34 below.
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
        ''' The 公費分本人負担 accessors form a third grid with the same twelve suffixes, 11 to 34, laid
        ''' out exactly like 公費分単位数 and 公費請求額.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担24
            End Get
        End Property
        
        ''' <summary>
        ''' 公費分本人負担31 to 34 close the third grid. After these come the 合計 columns, which have no
        ''' numeric suffix.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担32Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担33Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担34
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 保険請求額合計 column. These accessors only expose the column. Whether it holds
        ''' stored data or is an expression column can be checked through the returned object's
        ''' Expression property, and writing a value into an expression column throws because such
        ''' columns are read-only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険請求額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険請求額合計
            End Get
        End Property
        
        ''' <summary>
        ''' Same accessor pattern for 利用者負担額合計. Its ReadOnly and AllowDBNull settings on the
        ''' returned column tell a caller whether writes are accepted and whether a typed read can
        ''' meet DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額合計
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 公費請求額合計 column. Like the other 合計 accessors it has no numeric suffix, so one
        ''' property covers the whole row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費請求額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費請求額合計
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the 公費分本人負担合計 column, the last of the four 合計 accessors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費分本人負担合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費分本人負担合計
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the column behind 軽減率. Check its DataType before converting values read from it,
        ''' as with the other rate columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減率
            End Get
        End Property
        
        ''' <summary>
        ''' From here the columns come in groups of four that share a suffix: 受領すべき利用者負担の総額, 軽減額,
        ''' 軽減後利用者負担額 and 備考. The suffixes used are 11, 15, 71, 72 and 73, not a continuous range.
        ''' Code that handles one group must use the same suffix for all four members.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額11
            End Get
        End Property
        
        ''' <summary>
        ''' Returns 備考11, the last member of the 11 group. Before writing text through this column,
        ''' read its DataType and MaxLength. Setting a string longer than a string column's
        ''' MaxLength throws ArgumentException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考11
            End Get
        End Property
        
        ''' <summary>
        ''' The 15 group holds the same four kinds of columns as the 11 group, with its own
        ''' independent fields.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考15
            End Get
        End Property
        
        ''' <summary>
        ''' The 71 group begins here. It is followed by the 72 and 73 groups, each with the same
        ''' four column kinds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額71Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額71
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額71Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額71
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額71Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額71
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考71Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考71
            End Get
        End Property
        
        ''' <summary>
        ''' The 72 group uses the same four-accessor layout as the 71 group.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額72Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額72
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額72Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額72
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額72Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額72
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考72Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考72
            End Get
        End Property
        
        ''' <summary>
        ''' The 73 group is the last of the suffix groups.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 受領すべき利用者負担の総額73Column() As Global.System.Data.DataColumn
            Get
                Return Me.column受領すべき利用者負担の総額73
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減額73Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減額73
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 軽減後利用者負担額73Column() As Global.System.Data.DataColumn
            Get
                Return Me.column軽減後利用者負担額73
            End Get
        End Property
        
        ''' <summary>
        ''' Returns 備考73, the final column accessor in this class. The typed row properties below
        ''' reach their columns through accessors of this same kind on the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 備考73Column() As Global.System.Data.DataColumn
            Get
                Return Me.column備考73
            End Get
        End Property
        
    End Class
    
    Partial Public Class 様式第二Row
        
        ''' <summary>
        ''' Declared Friend, so only code in this assembly can call it. A DataRowBuilder is normally
        ''' obtained only inside a DataTable when it creates a row, so rows of this type come into
        ''' being through the table, for example through NewRow, not through New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to the builder's table. Me.Table has no value
            ' until this call returns, so the cast on the next line must come after it.
            MyBase.New(rb)
            ' Caches the owning table as its typed class so each property below can reach its
            ' DataColumn without casting again. If the table is not a 様式第二DataTable, CType throws
            ' InvalidCastException here and no row object results.
            Me.table様式第二 = CType(Me.Table,様式第二DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1負担者番号() As Integer
            Get
                Try 
                    ' The indexer returns Object. CType applies Visual Basic conversion rules, not
                    ' a plain unbox, so a stored DBNull raises InvalidCastException, which the
                    ' Catch below handles. A stored integer outside the Integer range raises
                    ' OverflowException instead, and that exception is not caught here. It reaches
                    ' the caller as it is.
                    Return CType(Me(Me.table様式第二.公費1負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Wraps the InvalidCastException, kept as the inner exception, in a
                    ' StrongTypingException whose message states that the value of 公費1負担者番号 in
                    ' table 様式第二 is DBNull. To avoid the exception, test
                    ' row.IsNull(table.公費1負担者番号Column) before reading.
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費1負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writes through the DataRow indexer. That indexer checks the value against the
                ' column and raises the table's ColumnChanging and ColumnChanged events. Inside
                ' BeginEdit the value goes to the proposed version until EndEdit; otherwise an
                ' Unchanged row becomes Modified. An Integer argument can never store DBNull
                ' through this setter.
                Me(Me.table様式第二.公費1負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1受給者番号() As Integer
            Get
                Try 
                    ' Same read pattern as 公費1負担者番号. A stored 1234567 comes back as the Integer
                    ' 1234567. An Integer keeps no leading zeros, so any fixed-width text form
                    ' must be padded by the caller.
                    Return CType(Me(Me.table様式第二.公費1受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    ' Same wrapping as above. The inner exception keeps the original cast failure
                    ' for diagnosis.
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費1受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費1受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2負担者番号() As Integer
            Get
                Try 
                    ' The three 公費n number pairs are independent columns. Reading the 公費2 pair on
                    ' a row where only the 公費1 pair holds values throws StrongTypingException, so
                    ' code looping over 1 to 3 must test IsNull for each number first.
                    Return CType(Me(Me.table様式第二.公費2負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費2負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The setter writes only this column. Filling 公費2負担者番号 does not fill 公費2受給者番号, and
                ' each must be set on its own.
                Me(Me.table様式第二.公費2負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費2受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費2受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費2受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3負担者番号() As Integer
            Get
                Try 
                    ' Same Integer read for the 公費3 pair. A DBNull value leads to the
                    ' StrongTypingException below rather than to a default of 0.
                    Return CType(Me(Me.table様式第二.公費3負担者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費3負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費3負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3受給者番号() As Integer
            Get
                Try 
                    ' As with the other pairs, this getter returns a value only when the column
                    ' holds a non-null number.
                    Return CType(Me(Me.table様式第二.公費3受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費3受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費3受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    ' A String getter still throws for DBNull, because Visual Basic's conversion
                    ' of DBNull to String raises InvalidCastException instead of returning an
                    ' empty string. An empty string is a real stored value and is returned without
                    ' error. Being text, the value keeps any leading zeros, unlike the Integer
                    ' columns.
                    Return CType(Me(Me.table様式第二.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The String passes to the indexer unchanged. If the column sets a MaxLength and
                ' the text is longer, the DataRow raises ArgumentException and the row keeps its
                ' old value.
                Me(Me.table様式第二.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                Try 
                    ' Integer read of 整理番号, following the same pattern as the 公費 number columns.
                    ' DBNull is reported as StrongTypingException, while an out-of-range stored
                    ' value escapes as OverflowException.
                    Return CType(Me(Me.table様式第二.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Assigning the same number again still goes through the indexer and raises the
                ' column-change events.
                Me(Me.table様式第二.整理番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ() As String
            Get
                Try 
                    ' Returns the stored text as it is, with no trimming or conversion of
                    ' characters. Any normalisation of フリガナ has to happen before the setter is
                    ' called.
                    Return CType(Me(Me.table様式第二.フリガナColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 'フリガナ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.フリガナColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名() As String
            Get
                Try 
                    ' Same String pattern. Only DBNull makes this getter throw; whitespace or an
                    ' empty string is returned unchanged.
                    Return CType(Me(Me.table様式第二.氏名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '氏名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writes the name without any checks of its own. Limits that apply come from the
                ' column, such as MaxLength, ReadOnly or a unique constraint on the table, and a
                ' violation throws from the indexer.
                Me(Me.table様式第二.氏名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日() As String
            Get
                Try 
                    ' The value is stored and returned as text. Nothing here parses it as a date,
                    ' so a malformed value is accepted by the setter and only shows up when some
                    ' caller tries to interpret it.
                    Return CType(Me(Me.table様式第二.生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '生年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Because the type is String, sorting or filtering on this column compares text.
                ' Such a comparison only follows date order when every value is written in the
                ' same fixed-width format.
                Me(Me.table様式第二.生年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別() As String
            Get
                Try 
                    ' Same String read for 性別. The property accepts and returns any text, with no
                    ' restriction to a fixed set of values.
                    Return CType(Me(Me.table様式第二.性別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '性別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' The last typed setter. Like the others, it goes through the row indexer, so the
                ' row's state and version rules, and the table's change events, apply to it in the
                ' same way.
                Me(Me.table様式第二.性別Column) = value
            End Set
        End Property
        
    End Class
    
End Class
