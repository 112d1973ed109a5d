Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 様式第三Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数32() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数33() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数34() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費日数34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費日数34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費日数34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分13() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分13Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分14() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分14Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分21() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分21Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分22() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分22Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分23() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分23Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分24() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分24Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分31() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分31Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分32() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分32Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分33() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分33Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分34() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分34Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.利用者負担額1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '利用者負担額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.利用者負担額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.利用者負担額2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '利用者負担額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.利用者負担額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.利用者負担額3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '利用者負担額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.利用者負担額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.利用者負担額4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '利用者負担額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.利用者負担額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用額合計() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.費用額合計Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '費用額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.費用額合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分合計() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費分合計Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費分合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費分合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額合計() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.利用者負担額合計Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '利用者負担額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.利用者負担額合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分請求額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険分請求額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険分請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険分請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1分請求額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費1分請求額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費1分請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費1分請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2分請求額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費2分請求額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費2分請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費2分請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3分請求額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費3分請求額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費3分請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費3分請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1分本人負担月額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費1分本人負担月額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費1分本人負担月額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費1分本人負担月額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2分本人負担月額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費2分本人負担月額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費2分本人負担月額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費2分本人負担月額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3分本人負担月額() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費3分本人負担月額Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費3分本人負担月額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費3分本人負担月額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.給付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 枚中() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.枚中Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '枚中' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.枚中Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 枚目() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.枚目Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '枚目' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.枚目Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費1負担者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第三.公費1負担者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費1負担者番号Null()
            Me(Me.table様式第三.公費1負担者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費1受給者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第三.公費1受給者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費1受給者番号Null()
            Me(Me.table様式第三.公費1受給者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費2負担者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第三.公費2負担者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費2負担者番号Null()
            Me(Me.table様式第三.公費2負担者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費2受給者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第三.公費2受給者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費2受給者番号Null()
            Me(Me.table様式第三.公費2受給者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費3負担者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第三.公費3負担者番号Column)
        End Function
        
    End Class
    
End Class
