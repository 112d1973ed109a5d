' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 様式第七の二_Old that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Declares the row-event delegate and argument class for table 様式第七の二_Old, together with
    ''' members of its typed DataTable and typed row. The table class builds itself in one of two
    ''' ways: fresh, by naming itself and running InitClass inside a BeginInit/EndInit pair, or from
    ''' an existing DataTable whose name, case, locale, namespace, prefix and capacity settings it
    ''' copies. Its read-only column properties hand out the DataColumn objects kept in private
    ''' fields, so code reaches row values by column object rather than by name string. Row events
    ''' carry a 様式第七の二_OldRowChangeEvent, and each typed row keeps a typed reference to the table
    ''' that built it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 様式第七の二_OldRowChangeEventHandler(ByVal sender As Object, ByVal e As 様式第七の二_OldRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 様式第七の二_OldRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Holds the row the event is about. It is assigned only in the constructor and has no
        ''' setter, so the argument cannot be pointed at another row after it is built.
        ''' </summary>
        Private eventRow As 様式第七の二_OldRow
        
        ''' <summary>
        ''' The DataRowAction that goes with eventRow, likewise fixed once the object is built.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 様式第七の二_OldRow, ByVal action As Global.System.Data.DataRowAction)
            ' Calls the parameterless EventArgs constructor; the argument object carries no state
            ' beyond the two fields set next.
            MyBase.New
            ' There is no null check, so a Nothing row is stored and Row returns Nothing; handlers
            ' must allow for that if a caller passes one.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 様式第七の二_OldRow
            Get
                ' The row is returned already typed as 様式第七の二_OldRow, so handlers need no CType
                ' from DataRow.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Lets one handler branch on what happened, for example treating DataRowAction.Add
                ' differently from DataRowAction.Delete.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 様式第七の二_OldDataTable
        
        ''' <summary>
        ''' Parameterless constructor, used when the table is created on its own rather than copied
        ''' from an existing DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name is set before InitClass, so anything InitClass does already sees the final
            ' table name. It is also the key under which a DataSet's Tables collection finds this
            ' table once it is added.
            Me.TableName = "様式第七の二_Old"
            ' BeginInit and EndInit bracket InitClass, so the DataTable defers finishing its setup
            ' until EndInit. Moving InitClass outside the pair, or dropping EndInit, would leave
            ' the table in its initializing state.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Builds a table that copies the settings of an existing one. The table passed in must
        ''' belong to a DataSet, because its DataSet's CaseSensitive, Locale and Namespace are read,
        ''' and a table with no DataSet raises NullReferenceException at that point.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' The source name is taken as is, so the copy is keyed the same way in a DataSet's
            ' Tables collection.
            Me.TableName = table.TableName
            ' CaseSensitive is set only when the source differs from its DataSet; otherwise it is
            ' left unset, so the copy keeps following whatever DataSet it later joins. For
            ' example, source True with DataSet False gives the copy an explicit True, while both
            ' False leaves the property inherited.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names. Comparing ja-JP with en-US copies the
            ' source locale, while two equal names leave the copy on its DataSet's locale.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                ' The source's CultureInfo object itself is assigned; no new culture is made from
                ' the name.
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule: an explicit value is copied only when it differs
            ' from the DataSet's, so matching namespaces copy nothing and the copy goes on
            ' inheriting.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Copied with no comparison against the DataSet, unlike the three settings above.
            ' Columns, rows and constraints of the source are not copied by this constructor.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only sizes the initial row storage. Copying it keeps the copy's
            ' preallocation in line with the source and does not limit how many rows the copy may
            ' hold.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Each Column property returns the DataColumn held in its private field and neither
        ''' creates nor looks up a column; if the field has not yet been assigned, the property
        ''' returns Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 郵便番号Column() As Global.System.Data.DataColumn
            Get
                ' Returning the column object lets callers index a row with row(table.郵便番号Column).
                ' This avoids a lookup by name and keeps working if the column's ColumnName is
                ' changed.
                Return Me.column郵便番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 所在地Column() As Global.System.Data.DataColumn
            Get
                Return Me.column所在地
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 連絡先Column() As Global.System.Data.DataColumn
            Get
                Return Me.column連絡先
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価Column() As Global.System.Data.DataColumn
            Get
                ' 単位数単価 is a single unnumbered column, separate from the numbered 単位数1 to 単位数5 set
                ' further down; they are distinct DataColumn objects.
                Return Me.column単位数単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号Column() As Global.System.Data.DataColumn
            Get
                ' The unnumbered 公費受給者番号 column exists beside 公費受給者番号1 to 公費受給者番号5. These are
                ' different columns, so reading one never yields the other's value.
                Return Me.column公費受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号1Column() As Global.System.Data.DataColumn
            Get
                ' The columns from here on come in sets of five with suffixes 1 to 5. There is no
                ' indexed accessor, so code that fills slot n must name the property with suffix
                ' n, for example 被保険者番号3Column for slot 3.
                Return Me.column被保険者番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号2Column() As Global.System.Data.DataColumn
            Get
                ' Slot 2 of the 被保険者番号 set. The getter reads only the field, so it does no lookup
                ' and can be called inside loops over many rows.
                Return Me.column被保険者番号2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号3Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号5Column() As Global.System.Data.DataColumn
            Get
                ' This closes the 被保険者番号 set. A sixth slot would need a new field, column and
                ' property rather than a change to this getter.
                Return Me.column被保険者番号5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号1Column() As Global.System.Data.DataColumn
            Get
                ' The numbered 公費受給者番号 slots follow the same 1-to-5 pattern as the 被保険者番号 set.
                ' Each getter is independent, so a wrong suffix silently returns a neighbouring
                ' column instead of failing.
                Return Me.column公費受給者番号1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号3Column() As Global.System.Data.DataColumn
            Get
                ' Slot 3 of the 公費受給者番号 set. No bounds check applies because there is no index;
                ' the slot number is part of the property name itself.
                Return Me.column公費受給者番号3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日1Column() As Global.System.Data.DataColumn
            Get
                ' The 生年月日 set is exposed as plain DataColumn objects. Values read through
                ' row(生年月日1Column) come back as Object, and the caller must convert them.
                Return Me.column生年月日1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日2
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 生年月日5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column生年月日5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分1Column() As Global.System.Data.DataColumn
            Get
                ' The 要介護状態区分 columns follow the 1-to-5 pattern. Like every getter here, this one
                ' has no side effects and returns the same column object while the field is
                ' unchanged.
                Return Me.column要介護状態区分1
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property フリガナ1Column() As Global.System.Data.DataColumn
            Get
                ' The フリガナ and 氏名 sets alternate by suffix: フリガナ1, then 氏名1, and so on. The order
                ' of these properties has no effect on column order in the table, which follows
                ' the order in which columns are added.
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
                ' 氏名2 pairs with フリガナ2 by suffix alone; the suffix is the only link between the
                ' two columns in this class.
                Return Me.column氏名2
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 氏名5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column氏名5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別1Column() As Global.System.Data.DataColumn
            Get
                ' The 性別 set repeats the same slot numbering. The getter hands back the shared
                ' column object, so a caller that changes a property on it, such as AllowDBNull,
                ' changes that column for the whole table.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始1Column() As Global.System.Data.DataColumn
            Get
                ' The 認定有効期間 columns pair a start and an end for each slot, 開始n then 終了n. Each is
                ' a separate column, and any ordering between the two values is left to whatever
                ' code writes them.
                Return Me.column認定有効期間開始1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了1Column() As Global.System.Data.DataColumn
            Get
                ' This is the end half of slot 1's pair, whose start is 認定有効期間開始1Column. Mixing
                ' suffixes across the pair would match a start with another slot's end.
                Return Me.column認定有効期間終了1
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間開始3Column() As Global.System.Data.DataColumn
            Get
                ' The start half of slot 3; its end is 認定有効期間終了3Column, returned by the next
                ' getter.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認定有効期間終了5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認定有効期間終了5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号1Column() As Global.System.Data.DataColumn
            Get
                ' 担当介護支援専門員番号1 to 5 form the numbered set. The unnumbered 担当介護支援専門員番号Column near
                ' the end of the class is a different column.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号3Column() As Global.System.Data.DataColumn
            Get
                ' Slot 3 of the numbered 担当介護支援専門員番号 set, not the unnumbered column with the same
                ' base name.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画届出年月日1Column() As Global.System.Data.DataColumn
            Get
                ' The 居宅サービス計画届出年月日 slots follow the 1-to-5 pattern. The property returns only the
                ' column, not a value, so reading a date also needs a row, as in
                ' row(居宅サービス計画届出年月日1Column).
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコード1Column() As Global.System.Data.DataColumn
            Get
                ' The サービスコード slots run from 1 to 5. The shared suffix is the only thing in this
                ' class that relates, for example, サービスコード2 to 単位数2, 請求金額2 and 摘要2.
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
                Return Me.columnサービスコード5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数1Column() As Global.System.Data.DataColumn
            Get
                ' Getters in this set, like all the others, are marked DebuggerNonUserCode, so the
                ' debugger steps over them and skips breakpoints inside them under Just My Code.
                Return Me.column単位数1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数3Column() As Global.System.Data.DataColumn
            Get
                ' Slot 3 of 単位数. Reading it needs a row, and the value comes back as Object
                ' through the DataRow indexer.
                Return Me.column単位数3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求金額1Column() As Global.System.Data.DataColumn
            Get
                ' In the 請求金額 slots, passing the returned column to row.IsNull(column) tests a
                ' slot for DBNull without reading its value.
                Return Me.column請求金額1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求金額2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求金額2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求金額3Column() As Global.System.Data.DataColumn
            Get
                ' Slot 3 of 請求金額. Changing this column's properties through the returned object
                ' affects every row of the table, because all rows share the column.
                Return Me.column請求金額3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求金額4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求金額4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求金額5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求金額5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要1Column() As Global.System.Data.DataColumn
            Get
                ' The 摘要 slots 1 to 5 close the numbered sets. 摘要5Column is the last numbered
                ' getter, and the one after it is unnumbered.
                Return Me.column摘要1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要3Column() As Global.System.Data.DataColumn
            Get
                ' Slot 3 of 摘要. Like the rest, the property is read-only, so the column field
                ' cannot be replaced through it.
                Return Me.column摘要3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要4Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要5Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号Column() As Global.System.Data.DataColumn
            Get
                ' This unnumbered column is a separate field from 担当介護支援専門員番号1 to 5, so writing a
                ' slot value does not fill this column, and writing this column does not fill a
                ' slot.
                Return Me.column担当介護支援専門員番号
            End Get
        End Property
        
        ''' <summary>
        ''' The event uses the delegate declared at the top, so each subscriber, attached through
        ''' AddHandler or WithEvents, receives the sender plus one argument object that holds both
        ''' the row and its action.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第七の二_OldRowChanging As 様式第七の二_OldRowChangeEventHandler
        
    End Class
    
    Partial Public Class 様式第七の二_OldRow
        
        ''' <summary>
        ''' The constructor is Friend and needs a DataRowBuilder, which has no public constructor,
        ''' so rows come from the table's own row creation, such as NewRow, rather than from New in
        ''' other assemblies.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' MyBase.New binds the row to the builder's table and record; Me.Table returns that
            ' table only after this call.
            MyBase.New(rb)
            ' Caches the table as its typed class so the row's typed members can use it without a
            ' cast each time. CType throws InvalidCastException if the builder belongs to another
            ' table type.
            Me.table様式第七の二_Old = CType(Me.Table,様式第七の二_OldDataTable)
        End Sub
        
    End Class
    
End Class
