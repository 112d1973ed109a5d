Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第三Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.性別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '性別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.性別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.要介護状態区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '要介護状態区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.要介護状態区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間開始() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.認定有効期間開始Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '認定有効期間開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.認定有効期間開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間終了() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.認定有効期間終了Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '認定有効期間終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.認定有効期間終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.実施年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '実施年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.実施年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.請求事業者事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '請求事業者事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.請求事業者事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者事業所名称() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.請求事業者事業所名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '請求事業者事業所名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.請求事業者事業所名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者郵便番号() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.請求事業者郵便番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '請求事業者郵便番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.請求事業者郵便番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者所在地() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.請求事業者所在地Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '請求事業者所在地' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.請求事業者所在地Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者連絡先() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.請求事業者連絡先Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '請求事業者連絡先' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.請求事業者連絡先Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.居宅サービス計画Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '居宅サービス計画' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.居宅サービス計画Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.居宅サービス計画事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '居宅サービス計画事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.居宅サービス計画事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画事業所名称() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.居宅サービス計画事業所名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '居宅サービス計画事業所名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.居宅サービス計画事業所名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.入所年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '入所年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.入所年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.退所年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '退所年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.退所年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所実日数() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第三.短期入所実日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '短期入所実日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.短期入所実日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位数合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.サービス単位数合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 'サービス単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.サービス単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費対象単位数合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費対象単位数合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費対象単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費対象単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計画単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.計画単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '計画単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.計画単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.限度額管理対象単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '限度額管理対象単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.限度額管理対象単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象外単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.限度額管理対象外単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '限度額管理対象外単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.限度額管理対象外単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.給付単位数保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '給付単位数保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.給付単位数保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.給付単位数公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '給付単位数公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.給付単位数公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費1給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費1給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費1給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費2給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費2給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費2給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第三.公費3給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '公費3給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.公費3給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第三.単位数単価Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '単位数単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.単位数単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険請求額保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険請求額保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険請求額保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.保険請求額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '保険請求額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.保険請求額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額保険分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.利用者負担額保険分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '利用者負担額保険分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.利用者負担額保険分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.利用者負担額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '利用者負担額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.利用者負担額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第三.軽減率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '軽減率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.軽減率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.受領すべき利用者負担の総額21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '受領すべき利用者負担の総額21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.受領すべき利用者負担の総額21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受領すべき利用者負担の総額24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.受領すべき利用者負担の総額24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '受領すべき利用者負担の総額24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.受領すべき利用者負担の総額24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減額21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第三.軽減額21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第三' にある列 '軽減額21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第三.軽減額21Column) = value
            End Set
        End Property
        
    End Class
    
End Class
