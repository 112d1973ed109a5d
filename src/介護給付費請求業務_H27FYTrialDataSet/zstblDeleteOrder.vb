' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table zstblDeleteOrder that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handlers get the raising object as sender and a zstblDeleteOrderRowChangeEvent pairing the
    ''' zstblDeleteOrderRow with the DataRowAction, so no cast from DataRow is needed.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub zstblDeleteOrderRowChangeEventHandler(ByVal sender As Object, ByVal e As zstblDeleteOrderRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class zstblDeleteOrderRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Assigned once in the constructor and never changed, so every read of Row returns the
        ''' same object; a Nothing passed in is stored without a check.
        ''' </summary>
        Private eventRow As zstblDeleteOrderRow
        
        ''' <summary>
        ''' One of the System.Data.DataRowAction values, kept alongside the row so a handler can
        ''' branch on Add, Change, Delete and the rest.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As zstblDeleteOrderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As zstblDeleteOrderRow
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
    
    Partial Public Class zstblDeleteOrderDataTable
        
        ''' <summary>
        ''' Builds an empty table named zstblDeleteOrder, and InitClass runs between BeginInit and
        ''' EndInit so its setup happens while the DataTable is in initialization mode. EndInit has
        ''' to follow for the table to leave that mode.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "zstblDeleteOrder"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Makes a typed table that takes its settings from an existing untyped one. TableName,
        ''' Prefix and MinimumCapacity are copied outright, while CaseSensitive, Locale and
        ''' Namespace are set only where table differs from its DataSet. No columns or rows are
        ''' copied here. Both table and table.DataSet must be non-Nothing, or the comparisons throw
        ''' NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Example: when table.CaseSensitive is True and its DataSet's is False, the value is
            ' set here explicitly. When both are False nothing is set, so this table keeps taking
            ' the value of whatever DataSet it joins, as a DataTable does until CaseSensitive is
            ' set on it.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names, so two CultureInfo objects for the
            ' same culture count as equal and Locale stays inherited.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' A namespace equal to the DataSet's is left unset, so the table keeps following the
            ' DataSet's namespace when written as XML.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Copied without a comparison, since the copied value never depends on the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Hands back the DataColumn object, not a value; read or write a row's value with
        ''' row(table.OrderColumn).
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder
            End Get
        End Property
        
        ''' <summary>
        ''' The column is named TableName, which is separate from the DataTable's own TableName
        ''' property set in the constructors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TableNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTableName
            End Get
        End Property
        
        ''' <summary>
        ''' Typed to zstblDeleteOrderRowChangeEventHandler, so subscribers receive the
        ''' zstblDeleteOrderRow and its DataRowAction already paired in one argument.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event zstblDeleteOrderRowChanging As zstblDeleteOrderRowChangeEventHandler
        
    End Class
    
End Class
