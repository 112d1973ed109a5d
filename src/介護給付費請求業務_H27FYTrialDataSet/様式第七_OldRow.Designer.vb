Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七_OldRow
        Inherits Global.System.Data.DataRow
        
        Private table様式第七_Old As 様式第七_OldDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 所在地() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.所在地Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '所在地' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.所在地Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 連絡先() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.連絡先Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '連絡先' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.連絡先Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.単位数単価Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '単位数単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.単位数単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.被保険者番号1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '被保険者番号1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.被保険者番号1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.被保険者番号2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '被保険者番号2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.被保険者番号2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.被保険者番号3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '被保険者番号3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.被保険者番号3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.被保険者番号4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '被保険者番号4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.被保険者番号4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.被保険者番号5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '被保険者番号5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.被保険者番号5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号11() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号11' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号12() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号12' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号13() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号13' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号14() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号14' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号15() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号15' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号21() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号21' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号22() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号22' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号23() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号23' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号24() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号24' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号25() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号25' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号31() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号31' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号32() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号32' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号33() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号33' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号34() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号34' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号35() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.公費受給者番号35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '公費受給者番号35' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.公費受給者番号35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.生年月日1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '生年月日1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.生年月日1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.生年月日2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '生年月日2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.生年月日2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.生年月日3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '生年月日3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.生年月日3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.生年月日4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '生年月日4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.生年月日4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.生年月日5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '生年月日5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.生年月日5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.要介護状態区分1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '要介護状態区分1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.要介護状態区分1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.要介護状態区分2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '要介護状態区分2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.要介護状態区分2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.要介護状態区分3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '要介護状態区分3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.要介護状態区分3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.要介護状態区分4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '要介護状態区分4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.要介護状態区分4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.要介護状態区分5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '要介護状態区分5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.要介護状態区分5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.フリガナ1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'フリガナ1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.フリガナ1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.氏名1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '氏名1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.氏名1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.フリガナ2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'フリガナ2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.フリガナ2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
