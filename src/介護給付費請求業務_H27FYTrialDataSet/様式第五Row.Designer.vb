Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第五Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.識別番号5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '識別番号5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.識別番号5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.内容1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '内容1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.内容1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.内容2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '内容2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.内容2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.内容3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '内容3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.内容3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.内容4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '内容4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.内容4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第五.内容5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '内容5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.内容5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.単位数5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '単位数5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.単位数5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.回数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '回数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.回数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.回数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '回数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.回数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.回数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '回数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.回数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.回数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '回数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.回数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.回数5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '回数5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.回数5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分単位数5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分単位数5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分単位数5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.保険分単位数合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '保険分単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.保険分単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数15() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数25() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数32() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数33() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数34() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数35() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費回数35Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費回数35' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費回数35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第五.公費分単位数12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第五' にある列 '公費分単位数12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第五.公費分単位数12Column) = value
            End Set
        End Property
        
    End Class
    
End Class
