Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第十Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費対象単位数合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費対象単位数合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費対象単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費対象単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 傷病名() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.傷病名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '傷病名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.傷病名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.識別番号1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '識別番号1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.識別番号1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.識別番号2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '識別番号2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.識別番号2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.識別番号3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '識別番号3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.識別番号3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.識別番号4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '識別番号4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.識別番号4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.識別番号5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '識別番号5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.識別番号5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.内容1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '内容1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.内容1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.内容2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '内容2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.内容2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.内容3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '内容3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.内容3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.内容4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '内容4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.内容4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 内容5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第十.内容5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '内容5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.内容5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.単位数5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '単位数5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.単位数5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.回数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '回数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.回数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.回数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '回数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.回数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.回数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '回数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.回数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.回数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '回数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.回数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.回数5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '回数5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.回数5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.保険分単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '保険分単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.保険分単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.保険分単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '保険分単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.保険分単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.保険分単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '保険分単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.保険分単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.保険分単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '保険分単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.保険分単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.保険分単位数5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '保険分単位数5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.保険分単位数5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分単位数合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.保険分単位数合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '保険分単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.保険分単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数15() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数25() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費回数31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第十.公費回数31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第十' にある列 '公費回数31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第十.公費回数31Column) = value
            End Set
        End Property
        
    End Class
    
End Class
