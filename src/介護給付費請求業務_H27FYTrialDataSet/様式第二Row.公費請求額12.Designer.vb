Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第二Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額32() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額33() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額34() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担32() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担32Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担33() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担33Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担34() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担34Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.保険請求額合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '保険請求額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.保険請求額合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.利用者負担額合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '利用者負担額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.利用者負担額合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求額合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費請求額合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費請求額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費請求額合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分本人負担合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.公費分本人負担合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '公費分本人負担合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.公費分本人負担合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考11() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額15() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額15() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額15() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減後利用者負担額15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減後利用者負担額15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減後利用者負担額15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考15() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二.備考15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '備考15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.備考15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額71() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.受領すべき利用者負担の総額71Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '受領すべき利用者負担の総額71' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.受領すべき利用者負担の総額71Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額71() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二.軽減額71Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二' にある列 '軽減額71' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二.軽減額71Column) = value
            End Set
        End Property
        
    End Class
    
End Class
