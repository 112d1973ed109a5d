' Generated piece of the typed DataSet 介護給付費請求業務_H27FYTrialDataSet: the members of
' table 介護予防日常生活支援総合事業請求書情報 that the other pieces and the forms use and no piece holds, in the generated style.
Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    
    ''' <summary>
    ''' Signature that handlers for this table's row-change events must match. The sender is the
    ''' object that raises the event, and e carries the affected row together with the DataRowAction
    ''' applied to it.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub 介護予防日常生活支援総合事業請求書情報RowChangeEventHandler(ByVal sender As Object, ByVal e As 介護予防日常生活支援総合事業請求書情報RowChangeEvent)
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class 介護予防日常生活支援総合事業請求書情報RowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Set once by the constructor and never reassigned, so Row reports the same row object for
        ''' the whole life of the argument.
        ''' </summary>
        Private eventRow As 介護予防日常生活支援総合事業請求書情報Row
        
        ''' <summary>
        ''' The kind of change that happened to eventRow, such as Add, Change, Delete or Commit. It
        ''' is stored without any check.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are stored as given, with no null check, so a Nothing row passed in here
        ''' comes back as Nothing from Row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As 介護予防日常生活支援総合事業請求書情報Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Suppose a handler reads column values through this row while its RowState is Deleted.
        ''' DataRow then raises DeletedRowInaccessibleException, because the current version of a
        ''' deleted row cannot be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As 介護予防日常生活支援総合事業請求書情報Row
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets one handler branch on the kind of change, for example ignoring Commit notifications
        ''' and reacting only to Add or Change.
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
    Partial Public Class 介護予防日常生活支援総合事業請求書情報Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed view of the owning table, cached once in the constructor. Each property below uses
        ''' it to reach its DataColumn object without casting Me.Table on every access.
        ''' </summary>
        Private table介護予防日常生活支援総合事業請求書情報 As 介護予防日常生活支援総合事業請求書情報DataTable
        
        ''' <summary>
        ''' Callable only within the assembly, and only with a DataRowBuilder, which DataTable
        ''' supplies when it creates rows. Code therefore gets new rows through the table, for
        ''' example with NewRow, and not with New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the row belongs to a table of another type,
            ' so this row class can only live in a 介護予防日常生活支援総合事業請求書情報DataTable.
            Me.table介護予防日常生活支援総合事業請求書情報 = CType(Me.Table,介護予防日常生活支援総合事業請求書情報DataTable)
        End Sub
        
        ''' <summary>
        ''' Each of the twelve column properties in this class follows this pattern. A read looks
        ''' the value up by DataColumn, casts it to String and turns a DBNull into a
        ''' StrongTypingException. A write stores the value straight into the column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                ' Indexing by DataColumn returns Object from the current row version. CType
                ' succeeds for a stored string such as "A1" and fails with InvalidCastException
                ' when the cell holds DBNull.Value.
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    ' Rethrows as a StrongTypingException whose message says the column value is
                    ' DBNull, keeping the cast failure as InnerException. Callers that may meet
                    ' empty cells must check the cell for DBNull before using this getter.
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 '交換情報識別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                ' Goes through the DataRow indexer, so the value is checked against the column's
                ' DataType and constraints, and the table's column-change events are raised for
                ' it.
                Me(Me.table介護予防日常生活支援総合事業請求書情報.交換情報識別番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed String like every column here, so this property applies no format check. The
        ''' stored text is whatever the caller assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 'サービス提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス提供年月Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same DBNull rule as 交換情報識別番号. A row whose 事業所番号 is still DBNull throws on
        ''' read, so loops over partly filled rows must test the cell first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 '事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.事業所番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The underscore is part of the column name as it stands. The getter and setter follow the
        ''' shared pattern with no extra logic.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険_公費等区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.保険_公費等区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 '保険_公費等区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.保険_公費等区分コードColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written as plain text. Nothing here ties its value to 保険_公費等区分コード or checks the
        ''' two for consistency.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 法別番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.法別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 '法別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.法別番号Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and returned as text with no check against a list of allowed codes, so any string
        ''' the column's DataType accepts is kept.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求情報区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.請求情報区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 '請求情報区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.請求情報区分コードColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds a count but is typed String, so arithmetic needs an explicit conversion. With two
        ''' String operands VB's + concatenates, so "12" + "3" gives "123", not 15.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス費用件数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 'サービス費用件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用件数Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also text. Comparing two values as strings orders them by character, not by size: "900"
        ''' sorts after "1200".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス費用単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 'サービス費用単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用単位数Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other サービス費用 columns, this is plain text. To total it across rows, convert each
        ''' value, for instance with CLng, only after checking the cell for DBNull, because the
        ''' getter throws before any conversion can run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス費用費用合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用費用合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 'サービス費用費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用費用合計Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written with the same pattern. No relation to the other amount columns, such as
        ''' a sum rule, is enforced by this class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス費用事業費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用事業費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 'サービス費用事業費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用事業費請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull here raises the same StrongTypingException as the other columns, naming
        ''' サービス費用公費請求額 in its message.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス費用公費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用公費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 'サービス費用公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用公費請求額Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Last of the twelve column properties. Like the rest, the setter accepts text without
        ''' range or numeric checks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス費用利用者負担() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用利用者負担Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業請求書情報' にある列 'サービス費用利用者負担' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業請求書情報.サービス費用利用者負担Column) = value
            End Set
        End Property
        
    End Class
    
End Class
