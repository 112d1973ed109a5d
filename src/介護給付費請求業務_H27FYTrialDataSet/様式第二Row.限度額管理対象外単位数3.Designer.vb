Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第二Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象外単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.限度額管理対象外単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '限度額管理対象外単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.限度額管理対象外単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象外単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.限度額管理対象外単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '限度額管理対象外単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.限度額管理対象外単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.給付単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '給付単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.給付単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.給付単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '給付単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.給付単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.給付単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '給付単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.給付単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.給付単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '給付単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.給付単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.保険給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '保険給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.保険給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費1給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費1給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費1給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費2給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費2給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費2給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費3給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費3給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費3給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1日数の割合() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費1日数の割合Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費1日数の割合' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費1日数の割合Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2日数の割合() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費2日数の割合Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費2日数の割合' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費2日数の割合Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3日数の割合() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費3日数の割合Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費3日数の割合' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費3日数の割合Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数32() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数33() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数34() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分単位数34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分単位数34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分単位数34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価1() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.単位数単価1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '単位数単価1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.単位数単価1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価2() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.単位数単価2Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '単位数単価2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.単位数単価2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価3() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.単位数単価3Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '単位数単価3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.単位数単価3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価4() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.単位数単価4Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '単位数単価4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.単位数単価4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.保険請求額1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '保険請求額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.保険請求額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.保険請求額2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '保険請求額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.保険請求額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.保険請求額3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '保険請求額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.保険請求額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.保険請求額4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '保険請求額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.保険請求額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.利用者負担額1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '利用者負担額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.利用者負担額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.利用者負担額2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '利用者負担額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.利用者負担額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.利用者負担額3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '利用者負担額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.利用者負担額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.利用者負担額4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '利用者負担額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.利用者負担額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額11Column) = value
            End Set
        End Property
        
    End Class
    
End Class
