Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第七の二_OldRow
        Inherits Global.System.Data.DataRow
        
        Private table様式第七の二_Old As 様式第七の二_OldDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 郵便番号() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.郵便番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '郵便番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.郵便番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 所在地() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.所在地Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '所在地' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.所在地Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 連絡先() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.連絡先Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '連絡先' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.連絡先Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.単位数単価Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '単位数単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.単位数単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.公費受給者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '公費受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.公費受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.被保険者番号1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '被保険者番号1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.被保険者番号1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.被保険者番号2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '被保険者番号2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.被保険者番号2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.被保険者番号3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '被保険者番号3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.被保険者番号3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.被保険者番号4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '被保険者番号4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.被保険者番号4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.被保険者番号5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '被保険者番号5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.被保険者番号5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.公費受給者番号1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '公費受給者番号1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.公費受給者番号1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.公費受給者番号2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '公費受給者番号2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.公費受給者番号2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.公費受給者番号3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '公費受給者番号3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.公費受給者番号3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.公費受給者番号4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '公費受給者番号4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.公費受給者番号4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.公費受給者番号5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '公費受給者番号5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.公費受給者番号5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.生年月日1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '生年月日1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.生年月日1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.生年月日2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '生年月日2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.生年月日2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.生年月日3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '生年月日3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.生年月日3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.生年月日4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '生年月日4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.生年月日4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.生年月日5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '生年月日5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.生年月日5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.要介護状態区分1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '要介護状態区分1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.要介護状態区分1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.要介護状態区分2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '要介護状態区分2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.要介護状態区分2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.要介護状態区分3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '要介護状態区分3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.要介護状態区分3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.要介護状態区分4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '要介護状態区分4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.要介護状態区分4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.要介護状態区分5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '要介護状態区分5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.要介護状態区分5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.フリガナ1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 'フリガナ1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.フリガナ1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.氏名1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '氏名1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.氏名1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.フリガナ2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 'フリガナ2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.フリガナ2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.氏名2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '氏名2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.氏名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.フリガナ3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 'フリガナ3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.フリガナ3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.氏名3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '氏名3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.氏名3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.フリガナ4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 'フリガナ4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.フリガナ4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名4() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.氏名4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '氏名4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.氏名4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.フリガナ5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 'フリガナ5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.フリガナ5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 氏名5() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.氏名5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '氏名5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.氏名5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.性別1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '性別1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.性別1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第七の二_Old.性別2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第七の二_Old' にある列 '性別2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第七の二_Old.性別2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
