Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第二の三Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数32() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数33() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数34() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価1() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.単位数単価1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '単位数単価1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.単位数単価1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価2() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.単位数単価2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '単位数単価2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.単位数単価2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価3() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.単位数単価3Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '単位数単価3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.単位数単価3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価4() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.単位数単価4Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '単位数単価4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.単位数単価4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業費請求額1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.事業費請求額1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '事業費請求額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.事業費請求額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業費請求額2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.事業費請求額2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '事業費請求額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.事業費請求額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業費請求額3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.事業費請求額3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '事業費請求額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.事業費請求額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業費請求額4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.事業費請求額4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '事業費請求額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.事業費請求額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.利用者負担額1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '利用者負担額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.利用者負担額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.利用者負担額2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '利用者負担額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.利用者負担額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.利用者負担額3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '利用者負担額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.利用者負担額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.利用者負担額4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '利用者負担額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.利用者負担額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額32() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額33() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額34() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費請求額34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費請求額34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費請求額34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分本人負担11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分本人負担11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分本人負担11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分本人負担12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分本人負担12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分本人負担12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分本人負担13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分本人負担13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分本人負担13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分本人負担14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分本人負担14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分本人負担14Column) = value
            End Set
        End Property
        
    End Class
    
End Class
