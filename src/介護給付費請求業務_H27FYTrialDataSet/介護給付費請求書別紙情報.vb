' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 介護給付費請求書別紙情報 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handler signature for row-change notifications of table 介護給付費請求書別紙情報: sender is the raiser,
    ''' and e carries the affected row together with the DataRowAction that describes the change.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 介護給付費請求書別紙情報RowChangeEventHandler(ByVal sender As Object, ByVal e As 介護給付費請求書別紙情報RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 介護給付費請求書別紙情報RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row the notification concerns. It is set only in the constructor and handed out through
        ''' Row, with no setter to change it later.
        ''' </summary>
        Private eventRow As 介護給付費請求書別紙情報Row
        
        ''' <summary>
        ''' Kind of change from System.Data.DataRowAction, for example Add for a row just added to
        ''' the table or Delete for a removal.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 介護給付費請求書別紙情報Row, ByVal action As Global.System.Data.DataRowAction)
            ' The EventArgs base constructor runs first. The row and action are then stored
            ' exactly as passed, with no check that row is not Nothing.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 介護給付費請求書別紙情報Row
            Get
                ' Returns the same row object that was passed in, so a handler that reads or
                ' writes its columns acts on the live row of the table.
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
    
    Partial Public Class 介護給付費請求書別紙情報Row
        
        ''' <summary>
        ''' The column properties below each map one column of this row through the row indexer,
        ''' using the column object held by the row's typed table. The value comes back as String.
        ''' DBNull cannot be cast to String, so reading an empty column throws; callers test the
        ''' column for DBNull first or catch StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 精神科医師定期診療の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.精神科医師定期診療の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    ' Rethrowing as StrongTypingException keeps the cast failure as the inner
                    ' exception and gives a message that names the table and the column
                    ' 精神科医師定期診療の有無 and states that its value is DBNull.
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '精神科医師定期診療の有無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writing goes through the DataRow indexer, so the row's usual constraint checks
                ' and column-change events apply, and the value stays a pending change until the
                ' row's changes are accepted.
                Me(Me.table介護給付費請求書別紙情報.精神科医師定期診療の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 夜間勤務条件() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.夜間勤務条件Column),String)
                Catch e As Global.System.InvalidCastException
                    ' Same wrapping as above for 夜間勤務条件: reading while the column holds DBNull
                    ' gives StrongTypingException, never Nothing or an empty string.
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '夜間勤務条件' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.夜間勤務条件Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症専門棟の有無() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.認知症専門棟の有無Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '認知症専門棟の有無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Stores the given text as is; this setter does no trimming, length check or
                ' format check for 認知症専門棟の有無.
                Me(Me.table介護給付費請求書別紙情報.認知症専門棟の有無Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Column 送迎体制 follows the same read and write rules as the three columns above it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 送迎体制() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求書別紙情報.送迎体制Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求書別紙情報' にある列 '送迎体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求書別紙情報.送迎体制Column) = value
            End Set
        End Property
        
    End Class
    
End Class
