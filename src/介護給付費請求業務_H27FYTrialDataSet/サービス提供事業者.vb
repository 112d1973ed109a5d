' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table サービス提供事業者 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub サービス提供事業者RowChangeEventHandler(ByVal sender As Object, ByVal e As サービス提供事業者RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class サービス提供事業者RowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As サービス提供事業者Row
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As サービス提供事業者Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As サービス提供事業者Row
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
    
    Partial Public Class サービス提供事業者Row
        
        ''' <summary>
        ''' Reads and writes the 介護の種類 value of this row through the column object of the table the
        ''' row keeps in tableサービス提供事業者. The setter writes through the DataRow indexer, so the
        ''' DataTable's ColumnChanging and ColumnChanged events fire and the value is checked
        ''' against the column's DataType.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護の種類() As String
            Get
                ' If the stored value can't be converted to a String, as with DBNull, CType raises
                ' InvalidCastException. That exception is rethrown as StrongTypingException with
                ' the original kept as the inner exception, so callers that allow empty fields
                ' should test row.IsNull on the column before reading.
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.介護の種類Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '介護の種類' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.介護の種類Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Works like 介護の種類. Because the value is fetched by column object rather than by name, a
        ''' change to the column's ColumnName does not break this property.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居住環境() As String
            Get
                ' The catch covers only InvalidCastException. Any other failure from the indexer,
                ' such as reading a deleted row, passes through unchanged.
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.居住環境Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '居住環境' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing through the indexer puts the value in the row's Current version, while
                ' the Original version keeps the last accepted value until AcceptChanges runs.
                Me(Me.tableサービス提供事業者.居住環境Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月() As String
            Get
                ' Same conversion path as the other two properties: a String comes back as stored,
                ' and DBNull ends in StrongTypingException.
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.実施年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '実施年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Inside an edit opened with BeginEdit, this write lands in the Proposed version
                ' and becomes Current only at EndEdit; CancelEdit discards it.
                Me(Me.tableサービス提供事業者.実施年月Column) = value
            End Set
        End Property
        
    End Class
    
End Class
