Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護記録マスタRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所前の状況() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.入所前の状況Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '入所前の状況' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.入所前の状況Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所後の状況() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.退所後の状況Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '退所後の状況' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.退所後の状況Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護の型() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.介護の型Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '介護の型' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.介護の型Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定要否1() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.認定要否1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '認定要否1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.認定要否1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定要否2() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.認定要否2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '認定要否2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.認定要否2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 申請中() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.申請中Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '申請中' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.申請中Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.実施年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '実施年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.実施年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 届出年月日() As Date
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.届出年月日Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '届出年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.届出年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.区分支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '区分支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.区分支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 指定居宅特定施設入居者生活介護費() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.指定居宅特定施設入居者生活介護費Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '指定居宅特定施設入居者生活介護費' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.指定居宅特定施設入居者生活介護費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入居者生活介護費() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.介護予防特定施設入居者生活介護費Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '介護予防特定施設入居者生活介護費' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.介護予防特定施設入居者生活介護費Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額適用期間開始() As Date
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.限度額適用期間開始Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '限度額適用期間開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.限度額適用期間開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額適用期間終了() As Date
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.限度額適用期間終了Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '限度額適用期間終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.限度額適用期間終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理期間開始() As Date
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.限度額管理期間開始Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '限度額管理期間開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.限度額管理期間開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額管理期間終了() As Date
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.限度額管理期間終了Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '限度額管理期間終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.限度額管理期間終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計6() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計7() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計8() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計9() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計10() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計11() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計11Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計12() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計12Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計13() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計13Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計14() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計14Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計15() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計15Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計16() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計16Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計16' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計17() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計17Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計17' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計18() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計18Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計18' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計19() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計19Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計19' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計20() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計20Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計20' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計21() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計21Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計22() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計22Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 計23() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.計23Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '計23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.計23Column) = value
            End Set
        End Property
        
    End Class
    
End Class
