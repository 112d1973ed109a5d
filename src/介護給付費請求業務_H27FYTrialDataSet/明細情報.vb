' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 明細情報 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 明細情報RowChangeEventHandler(ByVal sender As Object, ByVal e As 明細情報RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 明細情報RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row that the event concerns, set once in the constructor and afterwards only read back
        ''' through Row, so a handler cannot replace it.
        ''' </summary>
        Private eventRow As 明細情報Row
        
        ''' <summary>
        ''' What was done to the row, as a System.Data.DataRowAction value such as Add, Change or
        ''' Delete. Like eventRow, it is fixed at construction.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores row and action exactly as given, with no checks, so a Nothing row is kept and
        ''' later returned as Nothing from Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 明細情報Row, ByVal action As Global.System.Data.DataRowAction)
            ' EventArgs carries no data of its own, so this only runs its parameterless
            ' constructor; the whole payload lives in the two fields set next.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Returns the same row object passed to the constructor, so any edits a handler makes
        ''' through it land in the table itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 明細情報Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets one handler tell kinds of change apart, for example DataRowAction.Add for an
        ''' inserted row against DataRowAction.Delete for a removed one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class 明細情報Row
        
        ''' <summary>
        ''' Friend, and takes a DataRowBuilder, because a DataRow is built by its owning DataTable
        ''' through a builder rather than by callers with New. Code outside this assembly must ask
        ''' the table for a new row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor binds the row to the builder's table, so Me.Table is already
            ' set when the next line reads it.
            MyBase.New(rb)
            ' Keeps the owning table typed as 明細情報DataTable so each property below can reach its
            ' column object directly. If the builder's table is of another type, this cast throws
            ' InvalidCastException and no row is made.
            Me.table明細情報 = CType(Me.Table,明細情報DataTable)
        End Sub
        
        ''' <summary>
        ''' Reads and writes go through the column object rather than the column name, so each
        ''' access skips a name lookup in the table's column collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                ' CType turns the stored object into a String. A DBNull value cannot be converted,
                ' which raises InvalidCastException and sends control to the Catch.
                Try 
                    Return CType(Me(Me.table明細情報.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    ' Wraps the cast failure in a StrongTypingException whose Japanese text says
                    ' the column's value in table 明細情報 is DBNull, and keeps the original as
                    ' InnerException. Callers that may meet an empty column must check the raw
                    ' value before using this getter.
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '交換情報識別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writes through the DataRow indexer, so the usual column-change events fire, and
                ' an unchanged row that already belongs to a table becomes Modified.
                Me(Me.table明細情報.交換情報識別番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read and write pattern as the property above; only the column object and the name
        ''' in the error text differ.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property レコード種別コード() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.レコード種別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The column name in this message is a literal, so renaming the column means
                    ' editing this text as well as the column member.
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 'レコード種別コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.レコード種別コードColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as String rather than a date, so callers receive text and must parse any year and
        ''' month from it themselves.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 'サービス提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.サービス提供年月Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' As a String, text such as "0012" comes back with its leading zeros, which an Integer
        ''' property would have turned into 12.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Any String is accepted. Length and format are not checked here.
                Me(Me.table明細情報.事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 証記載保険者番号() As String
            Get
                Try 
                    ' Reads this column through the cached table field, so it relies on the
                    ' constructor having already set table明細情報.
                    Return CType(Me(Me.table明細情報.証記載保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '証記載保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.証記載保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    ' An empty column throws on read instead of yielding Nothing, so comparing
                    ' this number across rows first needs a DBNull check on each row.
                    Return CType(Me(Me.table明細情報.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類コード() As String
            Get
                Try 
                    ' This code and the item code read next are separate columns, and nothing here
                    ' checks that they agree with each other.
                    Return CType(Me(Me.table明細情報.サービス種類コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 'サービス種類コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.サービス種類コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス項目コード() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.サービス項目コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 'サービス項目コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.サービス項目コードColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Although it names a count, this is a String property, so arithmetic needs an explicit
        ''' conversion. For example, "120" + "30" in VB concatenates to "12030", not 150.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' No range or numeric check happens on write. A value such as "abc" is stored as
                ' long as the column's own type accepts it.
                Me(Me.table明細情報.単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数_回数() As String
            Get
                Try 
                    ' Returns text in the same way as 単位数, so a count read here must be converted
                    ' before it is compared or added.
                    Return CType(Me(Me.table明細情報.日数_回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '日数_回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.日数_回数Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three 公費 day-count columns are read independently of 日数_回数, and nothing in these
        ''' accessors keeps them within that total.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1対象日数_回数() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.公費1対象日数_回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '公費1対象日数_回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.公費1対象日数_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2対象日数_回数() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.公費2対象日数_回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '公費2対象日数_回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Setting one 公費 count leaves the other two and 日数_回数 untouched. Keeping them
                ' consistent is up to the caller.
                Me(Me.table明細情報.公費2対象日数_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3対象日数_回数() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.公費3対象日数_回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '公費3対象日数_回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.公費3対象日数_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位数() As String
            Get
                Try 
                    ' Same String return as 単位数. Summing several rows needs conversion first;
                    ' "500" and "250" give 750 only after both are converted to numbers.
                    Return CType(Me(Me.table明細情報.サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 'サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1対象サービス単位数() As String
            Get
                Try 
                    ' Like the other 公費 columns, an unset value here throws StrongTypingException
                    ' on read rather than returning zero.
                    Return CType(Me(Me.table明細情報.公費1対象サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '公費1対象サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.公費1対象サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2対象サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.公費2対象サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '公費2対象サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table明細情報.公費2対象サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3対象サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.公費3対象サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '公費3対象サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Writes only this column; the matching 公費3対象日数_回数 value is left as it was.
                Me(Me.table明細情報.公費3対象サービス単位数Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last column accessor. Like the others, reading it when the value is DBNull throws
        ''' instead of returning Nothing or an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要() As String
            Get
                Try 
                    Return CType(Me(Me.table明細情報.摘要Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '明細情報' にある列 '摘要' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Goes through the same indexer as every other setter, so row-change handlers see
                ' edits to this text column as well.
                Me(Me.table明細情報.摘要Column) = value
            End Set
        End Property
        
    End Class
    
End Class
