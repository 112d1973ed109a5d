Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第一Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス施設サービス保険請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.居宅サービス施設サービス保険請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '居宅サービス施設サービス保険請求額' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.居宅サービス施設サービス保険請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス施設サービス公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.居宅サービス施設サービス公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '居宅サービス施設サービス公費請求額' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.居宅サービス施設サービス公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス施設サービス利用者負担() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.居宅サービス施設サービス利用者負担Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '居宅サービス施設サービス利用者負担' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.居宅サービス施設サービス利用者負担Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生保居宅施設サービス件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.生保居宅施設サービス件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '生保居宅施設サービス件数' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.生保居宅施設サービス件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生保居宅施設サービス単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.生保居宅施設サービス単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '生保居宅施設サービス単位数' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.生保居宅施設サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生保居宅施設サービス費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.生保居宅施設サービス費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '生保居宅施設サービス費用合計' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.生保居宅施設サービス費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生保居宅施設サービス公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.生保居宅施設サービス公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '生保居宅施設サービス公費請求額' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.生保居宅施設サービス公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生保居宅介護支援件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.生保居宅介護支援件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '生保居宅介護支援件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.生保居宅介護支援件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生保居宅介護支援単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.生保居宅介護支援単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '生保居宅介護支援単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.生保居宅介護支援単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生保居宅介護支援費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.生保居宅介護支援費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '生保居宅介護支援費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.生保居宅介護支援費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生保居宅介護支援公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.生保居宅介護支援公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '生保居宅介護支援公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.生保居宅介護支援公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 感染症件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.感染症件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '感染症件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.感染症件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 感染症単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.感染症単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '感染症単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.感染症単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 感染症費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.感染症費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '感染症費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.感染症費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 感染症公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.感染症公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '感染症公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.感染症公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障自通院医療件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障自通院医療件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障自通院医療件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障自通院医療件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障自通院医療単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障自通院医療単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障自通院医療単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障自通院医療単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障自通院医療費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障自通院医療費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障自通院医療費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障自通院医療費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障自通院医療公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障自通院医療公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障自通院医療公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障自通院医療公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障自更正医療件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障自更正医療件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障自更正医療件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障自更正医療件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障自更正医療単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障自更正医療単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障自更正医療単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障自更正医療単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障自更正医療費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障自更正医療費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障自更正医療費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障自更正医療費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 障自更正医療公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.障自更正医療公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '障自更正医療公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.障自更正医療公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 原爆一般件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.原爆一般件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '原爆一般件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.原爆一般件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 原爆一般単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.原爆一般単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '原爆一般単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.原爆一般単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 原爆一般費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.原爆一般費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '原爆一般費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.原爆一般費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 原爆一般公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.原爆一般公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '原爆一般公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.原爆一般公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定疾患件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.特定疾患件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '特定疾患件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.特定疾患件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定疾患単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.特定疾患単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '特定疾患単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.特定疾患単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定疾患費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.特定疾患費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '特定疾患費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.特定疾患費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定疾患公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.特定疾患公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '特定疾患公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.特定疾患公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被爆者助成件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.被爆者助成件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '被爆者助成件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.被爆者助成件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被爆者助成単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.被爆者助成単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '被爆者助成単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.被爆者助成単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被爆者助成費用合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.被爆者助成費用合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '被爆者助成費用合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.被爆者助成費用合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被爆者助成公費請求額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.被爆者助成公費請求額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '被爆者助成公費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.被爆者助成公費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被爆体験者件数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.被爆体験者件数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '被爆体験者件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.被爆体験者件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被爆体験者単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第一.被爆体験者単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第一' にある列 '被爆体験者単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第一.被爆体験者単位数Column) = value
            End Set
        End Property
        
    End Class
    
End Class
