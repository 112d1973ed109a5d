Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報Row
        Inherits Global.System.Data.DataRow
        
        Private table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報 As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '保険単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険単位数単価() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険単位数単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '保険単位数単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険単位数単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '保険請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険利用者負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険利用者負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '保険利用者負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険利用者負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費1単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費1請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費1本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費2単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費2請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費2本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費3単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費3請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費3本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分出来高医療費単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険分出来高医療費単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '保険分出来高医療費単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険分出来高医療費単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分出来高医療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険分出来高医療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '保険分出来高医療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険分出来高医療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険分出来高医療費利用者負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険分出来高医療費利用者負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '保険分出来高医療費利用者負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.保険分出来高医療費利用者負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1分出来高医療費単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1分出来高医療費単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費1分出来高医療費単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1分出来高医療費単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1分出来高医療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1分出来高医療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費1分出来高医療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1分出来高医療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1分出来高医療費本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1分出来高医療費本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費1分出来高医療費本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費1分出来高医療費本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2分出来高医療費単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2分出来高医療費単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費2分出来高医療費単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2分出来高医療費単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2分出来高医療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2分出来高医療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費2分出来高医療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2分出来高医療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2分出来高医療費本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2分出来高医療費本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費2分出来高医療費本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費2分出来高医療費本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3分出来高医療費単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3分出来高医療費単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費3分出来高医療費単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3分出来高医療費単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3分出来高医療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3分出来高医療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費3分出来高医療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3分出来高医療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3分出来高医療費本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3分出来高医療費本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報' にある列 '公費3分出来高医療費本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.公費3分出来高医療費本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDNull()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is交換情報識別番号Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.交換情報識別番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set交換情報識別番号Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.交換情報識別番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isレコード種別コードNull() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.レコード種別コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setレコード種別コードNull()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.レコード種別コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス提供年月Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.サービス提供年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス提供年月Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.サービス提供年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is事業所番号Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.事業所番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set事業所番号Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.事業所番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is証記載保険者番号Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.証記載保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set証記載保険者番号Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_集計情報.証記載保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
