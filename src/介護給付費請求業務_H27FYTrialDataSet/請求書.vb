' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 請求書 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Handler shape for 請求書 row events: the sender as Object and a 請求書RowChangeEvent carrying the
    ''' typed row and its DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 請求書RowChangeEventHandler(ByVal sender As Object, ByVal e As 請求書RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 請求書RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row reported by the event, fixed at construction; handlers read it through Row as a
        ''' 請求書Row.
        ''' </summary>
        Private eventRow As 請求書Row
        
        ''' <summary>
        ''' DataRowAction for the change, letting a handler branch on Add, Change, Delete and the
        ''' other enum members.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores both arguments as passed, with no Nothing check on row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 請求書Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 請求書Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the stored action; as an enum it is a value, so one handler cannot alter what
        ''' the next handler sees.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 請求書Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table cached at construction; every property below reaches its DataColumn through
        ''' it rather than by column name.
        ''' </summary>
        Private table請求書 As 請求書DataTable
        
        ''' <summary>
        ''' Friend constructor taking the DataRowBuilder that DataTable passes when it creates a
        ''' row, so rows are made by the table and not by callers outside the assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast fails with InvalidCastException if the builder's table is not a
            ' 請求書DataTable, which ties this row type to that table.
            Me.table請求書 = CType(Me.Table,請求書DataTable)
        End Sub
        
        ''' <summary>
        ''' The getter converts the cell with CType. A DBNull cell throws InvalidCastException,
        ''' which is rethrown as StrongTypingException with the original as InnerException. Check
        ''' the DataRow's IsNull for the column before reading a cell that may be empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table請求書.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writes through the DataRow indexer, so the column's DataType and constraints
                ' decide whether the value is accepted, and an Unchanged row becomes Modified.
                Me(Me.table請求書.整理番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a String column, but DBNull still makes the getter throw rather than return
        ''' Nothing, since CType cannot turn DBNull into a String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ファイル名() As String
            Get
                Try 
                    Return CType(Me(Me.table請求書.ファイル名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 'ファイル名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.ファイル名Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date is System.DateTime; an empty cell ends in StrongTypingException, never in a default
        ''' such as DateTime.MinValue.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 作成日付() As Date
            Get
                Try 
                    Return CType(Me(Me.table請求書.作成日付Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '作成日付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.作成日付Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned as raw text with no parsing or format check; any validation falls to callers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table請求書.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 'サービス提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.サービス提供年月Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only InvalidCastException is caught. If the stored value is wider than Integer and
        ''' outside its range, CType throws OverflowException, which passes through unwrapped.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 法別() As Integer
            Get
                Try 
                    Return CType(Me(Me.table請求書.法別Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '法別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.法別Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter takes any Integer, including zero and negatives; no range is enforced here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table請求書.件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.件数Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The error text names the column '単位数・点数', which is spelled differently from this
        ''' property's name, so search for both when tracing the message.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _単位数_点数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table請求書._単位数_点数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '単位数・点数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書._単位数_点数Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' If the stored value is Double or Decimal, CType rounds it to the nearest Integer with
        ''' ties to even: 2.5 reads as 2 and 3.5 reads as 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table請求書.費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.費用合計Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the 請求書 table's column; 集計情報DataTable has its own 保険請求額 column, which is reached
        ''' through a different table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table請求書.保険請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '保険請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.保険請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each read indexes with the cached column object, so no name lookup happens per access.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table請求書.公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.公費請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading a deleted row makes the indexer throw DeletedRowInaccessibleException, which the
        ''' Catch does not match, so it reaches the caller unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table請求書.利用者負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '請求書' にある列 '利用者負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table請求書.利用者負担額Column) = value
            End Set
        End Property
        
    End Class
    
End Class
