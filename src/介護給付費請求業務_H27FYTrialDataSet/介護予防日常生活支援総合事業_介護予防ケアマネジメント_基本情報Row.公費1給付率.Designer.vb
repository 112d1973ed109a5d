Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1給付率() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費1給付率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費1給付率'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費1給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2給付率() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費2給付率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費2給付率'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費2給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3給付率() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費3給付率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費3給付率'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費3給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報事業サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報事業サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報事業請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報事業請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報事業利用者負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業利用者負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報事業利用者負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業利用者負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報事業緊急時施設療養費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業緊急時施設療養費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報事業緊急時施設療養費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業緊急時施設療養費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報事業特定診療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業特定診療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報事業特定診療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業特定診療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報事業特定入所者介護サービス費等請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業特定入所者介護サービス費等請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報事業特定入所者介護サービス費等請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報事業特定入所者介護サービス費等請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費1サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費1サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費1請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費1請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費1本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費1本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費1緊急時施設療養費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1緊急時施設療養費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費1緊急時施設療養費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1緊急時施設療養費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費1特定診療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1特定診療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費1特定診療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1特定診療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費1特定入所者介護サービス費等請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1特定入所者介護サービス費等請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費1特定入所者介護サービス費等請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費1特定入所者介護サービス費等請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費2サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費2サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費2請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費2請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費2本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費2本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費2緊急時施設療養費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2緊急時施設療養費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費2緊急時施設療養費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2緊急時施設療養費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費2特定診療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2特定診療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費2特定診療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2特定診療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費2特定入所者介護サービス費等請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2特定入所者介護サービス費等請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費2特定入所者介護サービス費等請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費2特定入所者介護サービス費等請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費3サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費3サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費3請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費3請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費3本人負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3本人負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費3本人負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3本人負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費3緊急時施設療養費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3緊急時施設療養費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費3緊急時施設療養費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3緊急時施設療養費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費3特定診療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3特定診療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費3特定診療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3特定診療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費3特定入所者介護サービス費等請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3特定入所者介護サービス費等請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '合計"& _ 
                            "情報公費3特定入所者介護サービス費等請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.合計情報公費3特定入所者介護サービス費等請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDNull()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is交換情報識別番号Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.交換情報識別番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set交換情報識別番号Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.交換情報識別番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isレコード種別コードNull() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.レコード種別コードColumn)
        End Function
        
    End Class
    
End Class
