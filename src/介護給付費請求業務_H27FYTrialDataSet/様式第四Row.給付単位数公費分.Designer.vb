Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第四Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.給付単位数公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '給付単位数公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.給付単位数公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第四.保険給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '保険給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.保険給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費1給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費1給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費1給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2給付率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費2給付率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費2給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費2給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3給付率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費3給付率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費3給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費3給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第四.単位数単価Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '単位数単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.単位数単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.保険請求額保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '保険請求額保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.保険請求額保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.保険請求額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '保険請求額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.保険請求額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.利用者負担額保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '利用者負担額保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.利用者負担額保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.利用者負担額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '利用者負担額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.利用者負担額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分特定治療給付単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.保険分特定治療給付単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '保険分特定治療給付単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.保険分特定治療給付単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分特定治療給付率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.保険分特定治療給付率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '保険分特定治療給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.保険分特定治療給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分特定治療請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.保険分特定治療請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '保険分特定治療請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.保険分特定治療請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分特定治療利用者負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.保険分特定治療利用者負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '保険分特定治療利用者負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.保険分特定治療利用者負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分特定治療給付単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費分特定治療給付単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費分特定治療給付単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費分特定治療給付単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分特定治療給付率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費分特定治療給付率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費分特定治療給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費分特定治療給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分特定治療請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費分特定治療請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費分特定治療請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費分特定治療請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分特定治療利用者負担額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.公費分特定治療利用者負担額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '公費分特定治療利用者負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.公費分特定治療利用者負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.サービス内容1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'サービス内容1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.サービス内容1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.サービス内容2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'サービス内容2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.サービス内容2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.サービス内容3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'サービス内容3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.サービス内容3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.サービス内容4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'サービス内容4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.サービス内容4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.サービスコード1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'サービスコード1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.サービスコード1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.サービスコード2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'サービスコード2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.サービスコード2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.サービスコード3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'サービスコード3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.サービスコード3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第四.サービスコード4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 'サービスコード4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.サービスコード4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.費用単価1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '費用単価1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.費用単価1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.費用単価2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '費用単価2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.費用単価2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.費用単価3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '費用単価3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.費用単価3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.費用単価4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '費用単価4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.費用単価4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.負担限度額1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '負担限度額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.負担限度額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.負担限度額2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '負担限度額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.負担限度額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.負担限度額3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '負担限度額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.負担限度額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第四.負担限度額4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '負担限度額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.負担限度額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.日数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '日数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.日数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.日数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '日数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.日数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第四.日数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第四' にある列 '日数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第四.日数3Column) = value
            End Set
        End Property
        
    End Class
    
End Class
