Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七_OldRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.氏名2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '氏名2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.氏名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.フリガナ3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'フリガナ3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.フリガナ3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.氏名3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '氏名3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.氏名3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.フリガナ4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'フリガナ4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.フリガナ4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.氏名4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '氏名4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.氏名4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.フリガナ5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'フリガナ5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.フリガナ5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.氏名5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '氏名5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.氏名5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.性別1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '性別1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.性別1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.性別2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '性別2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.性別2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.性別3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '性別3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.性別3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.性別4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '性別4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.性別4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.性別5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '性別5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.性別5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間開始1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間開始1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間開始1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間開始1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間終了1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間終了1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間終了1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間終了1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間開始2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間開始2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間開始2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間開始2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間終了2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間終了2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間終了2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間終了2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間開始3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間開始3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間開始3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間開始3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間終了3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間終了3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間終了3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間終了3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間開始4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間開始4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間開始4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間開始4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間終了4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間終了4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間終了4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間終了4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間開始5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間開始5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間開始5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間開始5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間終了5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.認定有効期間終了5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '認定有効期間終了5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.認定有効期間終了5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当介護支援専門員番号1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.担当介護支援専門員番号1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '担当介護支援専門員番号1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.担当介護支援専門員番号1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当介護支援専門員番号2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.担当介護支援専門員番号2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '担当介護支援専門員番号2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.担当介護支援専門員番号2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当介護支援専門員番号3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.担当介護支援専門員番号3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '担当介護支援専門員番号3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.担当介護支援専門員番号3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当介護支援専門員番号4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.担当介護支援専門員番号4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '担当介護支援専門員番号4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.担当介護支援専門員番号4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当介護支援専門員番号5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.担当介護支援専門員番号5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '担当介護支援専門員番号5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.担当介護支援専門員番号5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画届出年月日1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.居宅サービス計画届出年月日1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '居宅サービス計画届出年月日1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.居宅サービス計画届出年月日1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画届出年月日2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.居宅サービス計画届出年月日2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '居宅サービス計画届出年月日2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.居宅サービス計画届出年月日2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画届出年月日3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.居宅サービス計画届出年月日3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '居宅サービス計画届出年月日3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.居宅サービス計画届出年月日3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画届出年月日4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.居宅サービス計画届出年月日4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '居宅サービス計画届出年月日4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.居宅サービス計画届出年月日4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画届出年月日5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.居宅サービス計画届出年月日5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 '居宅サービス計画届出年月日5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.居宅サービス計画届出年月日5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.サービスコード1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'サービスコード1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.サービスコード1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.サービスコード2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'サービスコード2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.サービスコード2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.サービスコード3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'サービスコード3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.サービスコード3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.サービスコード4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'サービスコード4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.サービスコード4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七_Old.サービスコード5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七_Old' にある列 'サービスコード5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七_Old.サービスコード5Column) = value
            End Set
        End Property
        
    End Class
    
End Class
