Partial Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第一Row
        Inherits Global.System.Data.DataRow
        
        Private table様式第一 As 様式第一DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被爆体験者費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.被爆体験者費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '被爆体験者費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.被爆体験者費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被爆体験者公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.被爆体験者公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '被爆体験者公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.被爆体験者公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 有機ヒ素緊急措置件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.有機ヒ素緊急措置件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '有機ヒ素緊急措置件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.有機ヒ素緊急措置件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 有機ヒ素緊急措置単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.有機ヒ素緊急措置単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '有機ヒ素緊急措置単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.有機ヒ素緊急措置単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 有機ヒ素緊急措置費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.有機ヒ素緊急措置費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '有機ヒ素緊急措置費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.有機ヒ素緊急措置費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 有機ヒ素緊急措置公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.有機ヒ素緊急措置公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '有機ヒ素緊急措置公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.有機ヒ素緊急措置公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 水俣病総合対策メチル水銀件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.水俣病総合対策メチル水銀件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '水俣病総合対策メチル水銀件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.水俣病総合対策メチル水銀件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 水俣病総合対策メチル水銀単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.水俣病総合対策メチル水銀単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '水俣病総合対策メチル水銀単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.水俣病総合対策メチル水銀単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 水俣病総合対策メチル水銀費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.水俣病総合対策メチル水銀費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '水俣病総合対策メチル水銀費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.水俣病総合対策メチル水銀費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 水俣病総合対策メチル水銀公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.水俣病総合対策メチル水銀公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '水俣病総合対策メチル水銀公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.水俣病総合対策メチル水銀公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 石綿救済措置件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.石綿救済措置件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '石綿救済措置件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.石綿救済措置件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 石綿救済措置単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.石綿救済措置単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '石綿救済措置単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.石綿救済措置単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 石綿救済措置費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.石綿救済措置費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '石綿救済措置費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.石綿救済措置費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 石綿救済措置公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.石綿救済措置公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '石綿救済措置公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.石綿救済措置公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障害者支援措置件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障害者支援措置件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障害者支援措置件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障害者支援措置件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障害者支援措置単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障害者支援措置単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障害者支援措置単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障害者支援措置単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障害者支援措置費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障害者支援措置費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障害者支援措置費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障害者支援措置費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障害者支援措置公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障害者支援措置公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障害者支援措置公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障害者支援措置公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 中国残留邦人等件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.中国残留邦人等件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '中国残留邦人等件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.中国残留邦人等件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 中国残留邦人等単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.中国残留邦人等単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '中国残留邦人等単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.中国残留邦人等単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 中国残留邦人等費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.中国残留邦人等費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '中国残留邦人等費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.中国残留邦人等費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 中国残留邦人等公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.中国残留邦人等公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '中国残留邦人等公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.中国残留邦人等公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費請求公費請求額合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.公費請求公費請求額合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '公費請求公費請求額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.公費請求公費請求額合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is整理番号Null() As Boolean
            Return Me.IsNull(Me.table様式第一.整理番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set整理番号Null()
            Me(Me.table様式第一.整理番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is事業者番号Null() As Boolean
            Return Me.IsNull(Me.table様式第一.事業者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set事業者番号Null()
            Me(Me.table様式第一.事業者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is請求事業所名称Null() As Boolean
            Return Me.IsNull(Me.table様式第一.請求事業所名称Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set請求事業所名称Null()
            Me(Me.table様式第一.請求事業所名称Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is請求事業所郵便番号Null() As Boolean
            Return Me.IsNull(Me.table様式第一.請求事業所郵便番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set請求事業所郵便番号Null()
            Me(Me.table様式第一.請求事業所郵便番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is請求事業所所在地Null() As Boolean
            Return Me.IsNull(Me.table様式第一.請求事業所所在地Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set請求事業所所在地Null()
            Me(Me.table様式第一.請求事業所所在地Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is請求事業所連絡先Null() As Boolean
            Return Me.IsNull(Me.table様式第一.請求事業所連絡先Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set請求事業所連絡先Null()
            Me(Me.table様式第一.請求事業所連絡先Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is実施年月Null() As Boolean
            Return Me.IsNull(Me.table様式第一.実施年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set実施年月Null()
            Me(Me.table様式第一.実施年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険請求件数合計Null() As Boolean
            Return Me.IsNull(Me.table様式第一.保険請求件数合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険請求件数合計Null()
            Me(Me.table様式第一.保険請求件数合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険請求単位数合計Null() As Boolean
            Return Me.IsNull(Me.table様式第一.保険請求単位数合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険請求単位数合計Null()
            Me(Me.table様式第一.保険請求単位数合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険請求費用合計Null() As Boolean
            Return Me.IsNull(Me.table様式第一.保険請求費用合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険請求費用合計Null()
            Me(Me.table様式第一.保険請求費用合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険請求保険請求額合計Null() As Boolean
            Return Me.IsNull(Me.table様式第一.保険請求保険請求額合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険請求保険請求額合計Null()
            Me(Me.table様式第一.保険請求保険請求額合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険請求公費請求額合計Null() As Boolean
            Return Me.IsNull(Me.table様式第一.保険請求公費請求額合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険請求公費請求額合計Null()
            Me(Me.table様式第一.保険請求公費請求額合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険請求利用者負担合計Null() As Boolean
            Return Me.IsNull(Me.table様式第一.保険請求利用者負担合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険請求利用者負担合計Null()
            Me(Me.table様式第一.保険請求利用者負担合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅介護支援件数Null() As Boolean
            Return Me.IsNull(Me.table様式第一.居宅介護支援件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅介護支援件数Null()
            Me(Me.table様式第一.居宅介護支援件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅介護支援単位数Null() As Boolean
            Return Me.IsNull(Me.table様式第一.居宅介護支援単位数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅介護支援単位数Null()
            Me(Me.table様式第一.居宅介護支援単位数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅介護支援費用合計Null() As Boolean
            Return Me.IsNull(Me.table様式第一.居宅介護支援費用合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅介護支援費用合計Null()
            Me(Me.table様式第一.居宅介護支援費用合計Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
