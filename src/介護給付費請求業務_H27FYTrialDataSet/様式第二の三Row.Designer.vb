Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第二の三Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.サービス種類2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 'サービス種類2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.サービス種類2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.サービス種類3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 'サービス種類3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.サービス種類3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.サービス種類4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 'サービス種類4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.サービス種類4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 名称1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.名称1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '名称1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.名称1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 名称2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.名称2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '名称2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.名称2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 名称3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.名称3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '名称3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.名称3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 名称4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.名称4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '名称4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.名称4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス実日数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.サービス実日数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 'サービス実日数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.サービス実日数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス実日数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.サービス実日数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 'サービス実日数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.サービス実日数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス実日数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.サービス実日数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 'サービス実日数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.サービス実日数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス実日数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.サービス実日数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 'サービス実日数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.サービス実日数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計画単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.計画単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '計画単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.計画単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計画単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.計画単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '計画単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.計画単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計画単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.計画単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '計画単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.計画単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計画単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.計画単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '計画単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.計画単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.限度額管理対象単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '限度額管理対象単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.限度額管理対象単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.限度額管理対象単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '限度額管理対象単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.限度額管理対象単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.限度額管理対象単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '限度額管理対象単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.限度額管理対象単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.限度額管理対象単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '限度額管理対象単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.限度額管理対象単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象外単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.限度額管理対象外単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '限度額管理対象外単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.限度額管理対象外単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象外単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.限度額管理対象外単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '限度額管理対象外単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.限度額管理対象外単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象外単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.限度額管理対象外単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '限度額管理対象外単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.限度額管理対象外単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理対象外単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.限度額管理対象外単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '限度額管理対象外単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.限度額管理対象外単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.給付単位数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '給付単位数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.給付単位数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.給付単位数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '給付単位数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.給付単位数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.給付単位数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '給付単位数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.給付単位数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付単位数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.給付単位数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '給付単位数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.給付単位数4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.保険給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '保険給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.保険給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費1給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費1給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費1給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費2給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費2給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費2給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費3給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費3給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費3給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1日数の割合() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費1日数の割合Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費1日数の割合' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費1日数の割合Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2日数の割合() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費2日数の割合Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費2日数の割合' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費2日数の割合Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3日数の割合() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費3日数の割合Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費3日数の割合' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費3日数の割合Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費分単位数13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第二の三.公費分単位数13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第二の三' にある列 '公費分単位数13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第二の三.公費分単位数13Column) = value
            End Set
        End Property
        
    End Class
    
End Class
