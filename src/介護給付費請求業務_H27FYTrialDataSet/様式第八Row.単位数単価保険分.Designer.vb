Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第八Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価保険分() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第八.単位数単価保険分Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '単位数単価保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.単位数単価保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求額保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.請求額保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '請求額保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.請求額保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.利用者負担額保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '利用者負担額保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.利用者負担額保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数合計公費分() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第八.単位数合計公費分Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '単位数合計公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.単位数合計公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価公費分() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第八.単位数単価公費分Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '単位数単価公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.単位数単価公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.請求額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '請求額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.請求額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.利用者負担額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '利用者負担額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.利用者負担額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.公費日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '公費日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.公費日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.合計Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第八.軽減率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '軽減率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.軽減率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額51() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.受領すべき利用者負担の総額51Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '受領すべき利用者負担の総額51' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.受領すべき利用者負担の総額51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額51() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.軽減額51Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '軽減額51' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.軽減額51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額51() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.軽減後利用者負担額51Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '軽減後利用者負担額51' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.軽減後利用者負担額51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考51() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.備考51Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '備考51' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.備考51Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額54() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.受領すべき利用者負担の総額54Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '受領すべき利用者負担の総額54' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.受領すべき利用者負担の総額54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額54() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.軽減額54Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '軽減額54' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.軽減額54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減後利用者負担額54() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.軽減後利用者負担額54Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '軽減後利用者負担額54' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.軽減後利用者負担額54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 備考54() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.備考54Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '備考54' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.備考54Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.サービス内容1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 'サービス内容1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.サービス内容1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.サービス内容2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 'サービス内容2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.サービス内容2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.サービス内容3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 'サービス内容3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.サービス内容3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス内容4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.サービス内容4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 'サービス内容4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.サービス内容4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.サービスコード1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 'サービスコード1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.サービスコード1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.サービスコード2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 'サービスコード2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.サービスコード2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.サービスコード3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 'サービスコード3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.サービスコード3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第八.サービスコード4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 'サービスコード4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.サービスコード4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.費用単価1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '費用単価1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.費用単価1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.費用単価2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '費用単価2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.費用単価2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.費用単価3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '費用単価3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.費用単価3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用単価4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.費用単価4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '費用単価4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.費用単価4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.負担限度額1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '負担限度額1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.負担限度額1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.負担限度額2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '負担限度額2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.負担限度額2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.負担限度額3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '負担限度額3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.負担限度額3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 負担限度額4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table様式第八.負担限度額4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '負担限度額4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.負担限度額4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.日数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '日数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.日数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.日数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '日数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.日数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.日数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '日数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.日数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第八.日数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第八' にある列 '日数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第八.日数4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
