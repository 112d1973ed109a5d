Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第五Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数15() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数25() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数32() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数33() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数34() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数35() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数35Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数35' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.摘要1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '摘要1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.摘要1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.摘要2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '摘要2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.摘要2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.摘要3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '摘要3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.摘要3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.摘要4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '摘要4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.摘要4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.摘要5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '摘要5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.摘要5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計画単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.計画単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '計画単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.計画単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.限度額管理対象単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '限度額管理対象単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.限度額管理対象単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象外単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.限度額管理対象外単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '限度額管理対象外単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.限度額管理対象外単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.給付単位数保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '給付単位数保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.給付単位数保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.給付単位数公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '給付単位数公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.給付単位数公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費1給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費1給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費1給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費2給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費2給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費2給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費3給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費3給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費3給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第五.単位数単価Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '単位数単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.単位数単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険請求額保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険請求額保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険請求額保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険請求額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険請求額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険請求額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.利用者負担額保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '利用者負担額保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.利用者負担額保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.利用者負担額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '利用者負担額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.利用者負担額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分特定治療給付単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分特定治療給付単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分特定治療給付単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分特定治療給付単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分特定治療給付率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分特定治療給付率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分特定治療給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分特定治療給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分特定治療請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分特定治療請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分特定治療請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分特定治療請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分特定治療利用者負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分特定治療利用者負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分特定治療利用者負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分特定治療利用者負担額Column) = value
            End Set
        End Property
        
    End Class
    
End Class
