' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 介護サービスマスタ that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Delegate type for 介護サービスマスタ row events: an Object sender plus a 介護サービスマスタRowChangeEvent.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 介護サービスマスタRowChangeEventHandler(ByVal sender As Object, ByVal e As 介護サービスマスタRowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 介護サービスマスタRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Written only in the constructor, since the class is not partial and offers no setter.
        ''' </summary>
        Private eventRow As 介護サービスマスタRow
        
        ''' <summary>
        ''' Kept beside the row so one handler can tell Add, Change and Delete apart.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 介護サービスマスタRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 介護サービスマスタRow
            Get
                ' Reference to the typed row, or Nothing if Nothing was passed.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' For example, a handler that only cares about new rows can return early unless
                ' this equals DataRowAction.Add.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 介護サービスマスタRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once to its typed class.
        ''' </summary>
        Private table介護サービスマスタ As 介護サービスマスタDataTable
        
        ''' <summary>
        ''' Friend and built from a DataRowBuilder, so rows come from the table's own row creation,
        ''' not from New outside the assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Binds the row to its table, and Me.Table is set by this call.
            MyBase.New(rb)
            ' CType raises InvalidCastException if the table is not a 介護サービスマスタDataTable.
            Me.table介護サービスマスタ = CType(Me.Table,介護サービスマスタDataTable)
        End Sub
        
    End Class
    
End Class
