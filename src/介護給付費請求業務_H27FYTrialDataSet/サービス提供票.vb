' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table サービス提供票 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handlers receive the raising object as sender and a サービス提供票RowChangeEvent carrying the typed
    ''' row and its DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub サービス提供票RowChangeEventHandler(ByVal sender As Object, ByVal e As サービス提供票RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class サービス提供票RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Set once in the constructor and never reassigned, so Row is stable for the life of the
        ''' argument; Nothing is accepted without a check.
        ''' </summary>
        Private eventRow As サービス提供票Row
        
        ''' <summary>
        ''' One of the System.Data.DataRowAction values, such as Add, Change, Delete or Commit,
        ''' reported to handlers through Action.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both arguments exactly as given; nothing here validates that the action fits the
        ''' row's RowState.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As サービス提供票Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As サービス提供票Row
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
    
    Partial Public Class サービス提供票DataTable
        
        ''' <summary>
        ''' Returns the DataColumn held in column変更日, not a row value, as every getter in this class
        ''' does. Read a value with row(table.変更日Column), and test row.IsNull(table.変更日Column)
        ''' first, because a DBNull value fails when cast to most types.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 変更日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変更日
            End Get
        End Property
        
        ''' <summary>
        ''' Passing this DataColumn to the row indexer, rather than its name, skips the name lookup
        ''' in the Columns collection and keeps working if ColumnName is changed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅介護支援事業者事業所名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅介護支援事業者事業所名
            End Get
        End Property
        
        ''' <summary>
        ''' The getter returns the field itself, not a copy, so a ColumnChanged handler can compare
        ''' e.Column against it by reference to react to this column only.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当者名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当者名
            End Get
        End Property
        
        ''' <summary>
        ''' After a row is edited, row(table.作成年月日Column, DataRowVersion.Original) still yields the
        ''' last accepted value until AcceptChanges replaces it; on a row added but never accepted
        ''' there is no Original version, which row.HasVersion reports.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 作成年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column作成年月日
            End Get
        End Property
        
        ''' <summary>
        ''' The returned column exposes DataType, AllowDBNull and MaxLength. A row write that breaks
        ''' them, such as DBNull where AllowDBNull is False, throws from inside the DataRow indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 届出年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column届出年月日
            End Get
        End Property
        
        ''' <summary>
        ''' DataTable.Select and Compute take string expressions, so they need this column's
        ''' ColumnName, not the property name; put the name in square brackets when it holds spaces
        ''' or symbols.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 区分支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column区分支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' Each getter returns a separate column, and no code in this class ties the values of two
        ''' columns together.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額適用期間開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額適用期間開始
            End Get
        End Property
        
        ''' <summary>
        ''' The getter does no work besides returning the field, so it is cheap enough to call
        ''' inside row loops.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額適用期間終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額適用期間終了
            End Get
        End Property
        
        ''' <summary>
        ''' Sorting or filtering a DataView by this column also goes through its ColumnName string,
        ''' as in view.Sort = col.ColumnName &amp; " DESC".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 前月までの短期入所利用日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column前月までの短期入所利用日数
            End Get
        End Property
        
        ''' <summary>
        ''' Ordinal on the returned column gives its position in Columns. That position follows the
        ''' order columns were added to the table, not the order of these getters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 割引率Column() As Global.System.Data.DataColumn
            Get
                Return Me.column割引率
            End Get
        End Property
        
        ''' <summary>
        ''' If the returned column has a non-empty Expression, the DataTable computes its value and
        ''' the column is read-only, so writes to it through a row are refused.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 割引適用後単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column割引適用後単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Data binding refers to a column through its ColumnName as the data member; the name of
        ''' this property plays no part in binding.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付
            End Get
        End Property
        
        ''' <summary>
        ''' This getter and the other 種類支給限度基準額 getters down to 認知症対応型共同生活介護 each return their own
        ''' column. No code in this class adds them up or compares them with the 合計単位数 columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' A column's DefaultValue fills this field in rows made with NewRow when it is not set, so
        ''' a value read from such a row is not always one that code wrote.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' Writing a value of another type converts it to the column's DataType first, and a value
        ''' that can't be converted throws ArgumentException from the indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' Reading from a row whose RowState is Deleted through the default version throws
        ''' DeletedRowInaccessibleException; use DataRowVersion.Original to see its last values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' Caption on the returned column is the text shown in grid headers and may differ from
        ''' ColumnName, which is what code and expressions use.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' Writing DBNull.Value through the indexer clears the field, but only when AllowDBNull is
        ''' True on this column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' A column with ReadOnly set throws ReadOnlyException when a value of a row already in the
        ''' table is changed, so check ReadOnly before writing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' The getter has no setter; the column it returns can't be swapped through this class,
        ''' only its properties changed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' Unique on the returned column makes the table reject a duplicate value with
        ''' ConstraintException while the DataSet's EnforceConstraints is True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' DataColumn.Table on the returned object names the table it belongs to, which is this
        ''' サービス提供票DataTable while the column stays in Columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間対応型訪問介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間対応型訪問介護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' Passing this column to row.IsNull avoids reading the value at all, so it is the cheap
        ''' test before any conversion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' The column object carries only schema; values live in each row, so changing this
        ''' column's properties affects every row of the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護種類支給限度基準額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護種類支給限度基準額
            End Get
        End Property
        
        ''' <summary>
        ''' This getter begins the 合計単位数 columns, which run through 認知症対応型共同生活介護. The class computes
        ''' none of these totals; a value is whatever was stored, or computed if the column has an
        ''' Expression.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Example: for two rows holding 120 and 80, table.Compute("Sum(" &amp; col.ColumnName
        ''' &amp; ")", "") returns 200 as an Object. With no matching rows it returns DBNull, so
        ''' test the result before converting it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The filter argument of Compute narrows the rows summed. A filter naming a column not in
        ''' the table throws EvaluateException instead of returning zero.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Reading the Proposed version during BeginEdit gives the value being edited, and it
        ''' exists only until EndEdit or CancelEdit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' DataRow.GetChanges and RowState work per row, not per column, so writing to this column
        ''' marks the whole row for the next update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' ColumnChanging fires before the value is stored, so a handler there can inspect
        ''' e.ProposedValue for this column and change it before it lands.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Sorting a DataView by this column orders by the column's DataType, so a String column
        ''' puts "100" before "20" while a numeric one does not.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' Reading the value of a row through this column needs the row to belong to this table; a
        ''' row of another table throws ArgumentException from the indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' This getter and the 短期入所療養介護病院等 one return two distinct columns; the class does not
        ''' merge them into a single 短期入所療養介護 total.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護老健合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護老健合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' A DataView RowFilter on this column uses the same expression syntax as Select, and
        ''' string literals there go in single quotes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院等合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院等合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' ColumnMapping on the returned column decides whether WriteXml writes the value as an
        ''' element, an attribute or not at all.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間対応型訪問介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間対応型訪問介護合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' A ColumnChanged handler sees the value after it has been stored; throwing from there
        ''' does not undo the write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last of the 合計単位数 getters, and no member of the class checks that they were
        ''' all set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護合計単位数
            End Get
        End Property
        
        ''' <summary>
        ''' The 限度超過 getters run from here through 認知症対応型共同生活介護. Each returns a column of its own,
        ''' and the class derives none of them from the 合計単位数 or 種類支給限度基準額 columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問介護限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問介護限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' Comparing two columns in one row in a filter works only as an expression over their
        ''' ColumnNames, as in Select(a.ColumnName &amp; " &gt; " &amp; b.ColumnName).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問入浴介護限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問入浴介護限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' A null in either column makes the comparison unknown, so that row is left out of the
        ''' Select result rather than raising an error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問看護限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問看護限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' DBNull sorts before other values in a DataView sorted ascending on this column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 訪問リハ限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column訪問リハ限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' The returned object is the column, so it can be passed wherever the DataSet API takes a
        ''' DataColumn, such as in DataRelation or UniqueConstraint constructors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所介護限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所介護限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' Setting Expression on this column at run time turns every row's value into a computed
        ''' one and blocks writes from then on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 通所リハ限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column通所リハ限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' Each call returns the same field, so code may cache the column in a local before a loop
        ''' without changing the results.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 福祉用具貸与限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column福祉用具貸与限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' HasErrors and SetColumnError work per column on a row, so
        ''' row.SetColumnError(table.短期入所生活介護限度超過Column, text) marks just this field for a grid to
        ''' flag.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所生活介護限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所生活介護限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' row.GetColumnError with this column returns the text set by SetColumnError, or an empty
        ''' string when none is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護老健限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護老健限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' ClearErrors on the row removes the errors of every column at once, this one included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 短期入所療養介護病院等限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column短期入所療養介護病院等限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' AcceptChanges on the row or table makes the current value of this column the Original
        ''' one and clears the row's changed state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 夜間対応型訪問介護限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column夜間対応型訪問介護限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' RejectChanges puts back the Original value of this column, along with all the others, on
        ''' every modified row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型通所介護限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型通所介護限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' This getter ends the 限度超過 set; the next one returns a separate total column that is not
        ''' summed by any shown code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 認知症対応型共同生活介護限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column認知症対応型共同生活介護限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' Returns a column of its own; the getter does no summing of the 限度超過 columns. Check
        ''' Expression on the returned column to see whether the DataTable computes its value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類支給限度基準超過合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類支給限度基準超過合計
            End Get
        End Property
        
        ''' <summary>
        ''' A value read through this column should be cast to the column's DataType, which the
        ''' returned object reports.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位
            End Get
        End Property
        
        ''' <summary>
        ''' The サービス単位計 getters run from here through 認知症対応型共同生活介護, one column per kind, with no
        ''' total across them computed here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計福祉用具Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計福祉用具
            End Get
        End Property
        
        ''' <summary>
        ''' Copying a row to another table with ImportRow carries this column's value over only if
        ''' the target table has a column of the same ColumnName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計訪問介護
            End Get
        End Property
        
        ''' <summary>
        ''' LoadDataRow and Merge also match columns by ColumnName, so the name on the returned
        ''' column is what ties the data to outside tables.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計訪問入浴Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計訪問入浴
            End Get
        End Property
        
        ''' <summary>
        ''' For a merge, MissingSchemaAction decides whether a source column with no match here is
        ''' added, ignored or raises an error.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計訪問看護Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計訪問看護
            End Get
        End Property
        
        ''' <summary>
        ''' Clone on the table copies this column's schema but no rows, and Copy copies both.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計訪問リハColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計訪問リハ
            End Get
        End Property
        
        ''' <summary>
        ''' A typed cast like CType(row(col), Integer) fails on DBNull, so pair such reads with
        ''' IsNull or use a nullable-aware check.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計通所介護
            End Get
        End Property
        
        ''' <summary>
        ''' The column's DataType can't be changed once the table holds data, and attempting it
        ''' throws ArgumentException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計通所リハColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計通所リハ
            End Get
        End Property
        
        ''' <summary>
        ''' This single 短期入所 column sits beside the separate 短期療養老健 and 短期療養病院等 columns that follow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計短期入所Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計短期入所
            End Get
        End Property
        
        ''' <summary>
        ''' Rows hold values by column position inside the table, so getting the column object once
        ''' and reusing it is faster than repeated name lookups.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計短期療養老健Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計短期療養老健
            End Get
        End Property
        
        ''' <summary>
        ''' A column that is part of the table's PrimaryKey can't hold DBNull; check PrimaryKey
        ''' before clearing it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計短期療養病院等Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計短期療養病院等
            End Get
        End Property
        
        ''' <summary>
        ''' Find on a DataView sorted by this column's ColumnName returns the index of the first
        ''' matching row, or -1 when none matches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計夜間対応型訪問介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計夜間対応型訪問介護
            End Get
        End Property
        
        ''' <summary>
        ''' Contains and Rows.Find work only on primary-key columns, so searching by this column
        ''' goes through Select or a DataView.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計認知症対応型通所介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計認知症対応型通所介護
            End Get
        End Property
        
        ''' <summary>
        ''' This is the last of the サービス単位計 getters; none of the shown code sums them into サービス単位.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位計認知症対応型共同生活介護Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位計認知症対応型共同生活介護
            End Get
        End Property
        
        ''' <summary>
        ''' 種類限度超過 and 種類限度内 are two columns, and the class keeps no rule that their values add up
        ''' to any other column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類限度超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類限度超過
            End Get
        End Property
        
        ''' <summary>
        ''' Values in this column are set by whatever code writes the row; the table does not fill
        ''' them on its own unless the column has an Expression or a DefaultValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 種類限度内Column() As Global.System.Data.DataColumn
            Get
                Return Me.column種類限度内
            End Get
        End Property
        
        ''' <summary>
        ''' 区分超過 and the 区分限度内 getter that follows return independent columns, with no check between
        ''' them here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 区分超過Column() As Global.System.Data.DataColumn
            Get
                Return Me.column区分超過
            End Get
        End Property
        
        ''' <summary>
        ''' The getter returns the column only; any split of units between 区分超過 and 区分限度内 is made by
        ''' the code that writes the rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 区分限度内Column() As Global.System.Data.DataColumn
            Get
                Return Me.column区分限度内
            End Get
        End Property
        
        ''' <summary>
        ''' The 単位数単価 getters run through 単位数単価75. The digits are part of each column name, and they
        ''' are declared as 11–17, 21–23, 61–67, then 24–26, 31, 34, 71, 72, 74 and 75, an order
        ''' that has no effect on column Ordinal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価11Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価11
            End Get
        End Property
        
        ''' <summary>
        ''' Each numbered getter returns its own column; nothing here maps a number to a service
        ''' kind or picks a column by number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価12Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価12
            End Get
        End Property
        
        ''' <summary>
        ''' Choosing one of these columns from a number at run time needs a name lookup such as
        ''' Columns("単位数単価" &amp; n), which returns Nothing for a number with no column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価13Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価13
            End Get
        End Property
        
        ''' <summary>
        ''' Columns("name") returns Nothing instead of throwing for an unknown name, so check the
        ''' result before using it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価14Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価14
            End Get
        End Property
        
        ''' <summary>
        ''' Compute over this column with Max or Min gives the largest or smallest stored value, and
        ''' DBNull when no rows match.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価15Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価15
            End Get
        End Property
        
        ''' <summary>
        ''' A decimal rate read through this column keeps the precision of the column's DataType; a
        ''' Double loses exact decimal digits.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価16Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価16
            End Get
        End Property
        
        ''' <summary>
        ''' The numbering gap after 17 has no effect on the code; 18 to 20 simply have no getter or
        ''' column field here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価17Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価17
            End Get
        End Property
        
        ''' <summary>
        ''' From here the 20-series columns begin, and 24 to 26 come further down after the
        ''' 60-series.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価21Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価21
            End Get
        End Property
        
        ''' <summary>
        ''' Like the other getters, this one only returns the column, and setting rates is left to
        ''' the code that writes each row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価22Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価22
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the first run of 20-series getters; the 60-series follows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価23Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価23
            End Get
        End Property
        
        ''' <summary>
        ''' The 60-series getters run through 単位数単価67 and are independent columns like the rest.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価61Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価61
            End Get
        End Property
        
        ''' <summary>
        ''' Writing through row(table.単位数単価62Column) raises the same ColumnChanging and
        ''' ColumnChanged events as any other column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価62Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価62
            End Get
        End Property
        
        ''' <summary>
        ''' A value outside the column's DataType range, such as a too-large number for an Integer
        ''' column, throws on write instead of wrapping around.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価63Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価63
            End Get
        End Property
        
        ''' <summary>
        ''' Reading this column from rows in a DataView filtered by RowStateFilter still goes
        ''' through the row, so the version read follows the view's filter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価64Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価64
            End Get
        End Property
        
        ''' <summary>
        ''' DataRowView exposes the same value by ColumnName, so view(i)(col.ColumnName) reads the
        ''' version the view selects.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価65Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価65
            End Get
        End Property
        
        ''' <summary>
        ''' Each column uses the storage of its own DataType, so a value read back may differ in
        ''' form from what was written before conversion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価66Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価66
            End Get
        End Property
        
        ''' <summary>
        ''' This ends the 60-series; the getters for 24 to 26 come next.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価67Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価67
            End Get
        End Property
        
        ''' <summary>
        ''' 単位数単価24 to 26 are declared after the 60-series, yet their position among the columns
        ''' depends only on the order they were added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価24Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価24
            End Get
        End Property
        
        ''' <summary>
        ''' The getter reads the field directly, so whether this column exists in Columns is settled
        ''' when the table is initialized, not here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価25Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価25
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the 20-series getters; 31 and 34 follow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価26Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価26
            End Get
        End Property
        
        ''' <summary>
        ''' 単位数単価31 and 単位数単価34 are the only 30-series columns with getters here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価31Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価31
            End Get
        End Property
        
        ''' <summary>
        ''' As with the other rate columns, an empty value reads as DBNull and must be handled
        ''' before any arithmetic.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価34Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価34
            End Get
        End Property
        
        ''' <summary>
        ''' The 70-series getters are 71, 72, 74 and 75; there is no getter for 73.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価71Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価71
            End Get
        End Property
        
        ''' <summary>
        ''' Code that loops over numbered columns must skip the numbers with no column, or Columns
        ''' lookups return Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価72Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価72
            End Get
        End Property
        
        ''' <summary>
        ''' Returns its column like the others; no ordering of the numbered columns is enforced
        ''' here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価74Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価74
            End Get
        End Property
        
        ''' <summary>
        ''' Last of the 単位数単価 getters.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価75Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価75
            End Get
        End Property
        
        ''' <summary>
        ''' 費用総額, 保険給付額 and 利用者負担保険対象 are three separate columns, and this class computes none of
        ''' them from the others or from the unit columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用総額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用総額
            End Get
        End Property
        
        ''' <summary>
        ''' Any relation between this column and 費用総額 holds only if the code that writes the rows
        ''' keeps it, or an Expression on the column computes it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険給付額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険給付額
            End Get
        End Property
        
        ''' <summary>
        ''' Last column getter of the table, returning its field like every other getter in this
        ''' class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担保険対象Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担保険対象
            End Get
        End Property
        
    End Class
    
    Partial Public Class サービス提供票Row
        
        ''' <summary>
        ''' Rows are built from a DataRowBuilder that the DataTable supplies when it creates a row,
        ''' as in NewRow. Being Friend, this constructor can't be called from outside the assembly,
        ''' so new サービス提供票 rows come through the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor ties the row to the builder's table, so Me.Table is set only
            ' after this call and the next line must come after it.
            MyBase.New(rb)
            ' Caches the table typed as サービス提供票DataTable so row code reaches its column getters
            ' without a cast on each access. If the builder's table is of another type, CType
            ' throws InvalidCastException here.
            Me.tableサービス提供票 = CType(Me.Table,サービス提供票DataTable)
        End Sub
        
    End Class
    
End Class
