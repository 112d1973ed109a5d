' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 実施年月 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Declares the handler signature and argument class for row-change notifications on table
    ''' 実施年月. The argument object captures one 実施年月Row and the DataRowAction applied to it. Its
    ''' constructor fixes both, and the read-only properties return them unchanged.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 実施年月RowChangeEventHandler(ByVal sender As Object, ByVal e As 実施年月RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 実施年月RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As 実施年月Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 実施年月Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Both fields are written only here, so every handler reading the same object sees the
            ' same row and action.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 実施年月Row
            Get
                ' Returns the stored reference itself, so changes made through it affect the row
                ' in its table.
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Yields the action recorded at construction, for example DataRowAction.Add for a
                ' row just inserted.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
