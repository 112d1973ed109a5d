Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票OldRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価12() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価12Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価13() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価13Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価14() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価14Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価15() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価15Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価16() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価16Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価17() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価17Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価21() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価21Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価22() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価22Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価23() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価23Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価61() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価61Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価61' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価61Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価62() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価62Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価62' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価62Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価63() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価63Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価63' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価63Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価64() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価64Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価64' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価64Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価65() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価65Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価65' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価65Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価66() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価66Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価66' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価66Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価67() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価67Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価67' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価67Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価24() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価24Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価25() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価25Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価26() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価26Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価26' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価31() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価31Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価34() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価34Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価71() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価71Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価71' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価71Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価72() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価72Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価72' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価72Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価74() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価74Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価74' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価74Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価75() As Single
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.単位数単価75Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '単位数単価75' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.単位数単価75Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用総額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.費用総額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '費用総額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.費用総額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.保険給付額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '保険給付額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.保険給付額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担保険対象() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.利用者負担保険対象Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '利用者負担保険対象' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.利用者負担保険対象Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担額公費分() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.利用者負担額公費分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '利用者負担額公費分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.利用者負担額公費分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担全額負担() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.利用者負担全額負担Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '利用者負担全額負担' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.利用者負担全額負担Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.サービス単位合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'サービス単位合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.サービス単位合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類限度超過合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.種類限度超過合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '種類限度超過合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.種類限度超過合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類限度内合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.種類限度内合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '種類限度内合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.種類限度内合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分超過合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.区分超過合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '区分超過合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.区分超過合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分限度内合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.区分限度内合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '区分限度内合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.区分限度内合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 費用総額合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.費用総額合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '費用総額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.費用総額合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付額合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.保険給付額合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '保険給付額合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.保険給付額合計Column) = value
            End Set
        End Property
        
    End Class
    
End Class
