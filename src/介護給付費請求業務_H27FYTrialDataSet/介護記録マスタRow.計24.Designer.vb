Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護記録マスタRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計24Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計25() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計25Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計26() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計26Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計26' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計26Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計27() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計27Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計27' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計27Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計28() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計28Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計28' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計28Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計29() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計29Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計29' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計29Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計30() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計30Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計30' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計30Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計31Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実4Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実5Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実6() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実6Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実7() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実7Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実8() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実8Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実9() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実9Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実10() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実10Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実11Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実12Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実13Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実14Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実15() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実15Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実16() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実16Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実16Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実17() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実17Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実17Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実18() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実18Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実18' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実18Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実19() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実19Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実19' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実19Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実20() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実20Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実20' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実20Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実21Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実22Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実23Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実24() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実24Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実24Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実25() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実25Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実25Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実26() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実26Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実26' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実26Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実27() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実27Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実27' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実27Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実28() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実28Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実28' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実28Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実29() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実29Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実29' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実29Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実30() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実30Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実30' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実30Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実31() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実31Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実31Column) = value
            End Set
        End Property

    End Class

End Class
