' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 人名簿 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Any method with an Object sender and a 人名簿RowChangeEvent parameter matches, letting handlers
    ''' read the row without casting from DataRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 人名簿RowChangeEventHandler(ByVal sender As Object, ByVal e As 人名簿RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 人名簿RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Only the constructor assigns this; the class is not partial, so nothing outside it can.
        ''' </summary>
        Private eventRow As 人名簿Row
        
        ''' <summary>
        ''' Holds a DataRowAction such as Add, Change, Delete or Rollback.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 人名簿Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 人名簿Row
            Get
                ' Returns the row passed in, or Nothing if none was.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' A handler can compare with DataRowAction.Rollback, for instance, to notice edits
                ' being undone.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 人名簿Row
        Inherits Global.System.Data.DataRow
        
        Private table人名簿 As 人名簿DataTable
        
        ''' <summary>
        ''' Friend constructor: rows are made through the table's DataRowBuilder, not with New from
        ''' outside the assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Me.Table is assigned here, so the typed cast below cannot come earlier.
            MyBase.New(rb)
            ' An InvalidCastException results if the builder's table is not a 人名簿DataTable.
            Me.table人名簿 = CType(Me.Table,人名簿DataTable)
        End Sub
        
    End Class
    
End Class
