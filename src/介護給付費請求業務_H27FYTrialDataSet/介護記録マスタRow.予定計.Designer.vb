Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護記録マスタRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 予定計() As Short
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.予定計Column),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '予定計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.予定計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス識別() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービス識別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービス識別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービス識別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 基準該当() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.基準該当Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '基準該当' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.基準該当Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時診療有() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.緊急時診療有Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '緊急時診療有' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.緊急時診療有Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時診療無() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.緊急時診療無Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '緊急時診療無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.緊急時診療無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.単位数単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '単位数単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.単位数単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名1() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.緊急時傷病名1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '緊急時傷病名1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.緊急時傷病名1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名2() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.緊急時傷病名2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '緊急時傷病名2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.緊急時傷病名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名3() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.緊急時傷病名3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '緊急時傷病名3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.緊急時傷病名3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療開始月日1() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.緊急時治療開始月日1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '緊急時治療開始月日1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.緊急時治療開始月日1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療開始月日2() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.緊急時治療開始月日2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '緊急時治療開始月日2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.緊急時治療開始月日2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療開始月日3() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.緊急時治療開始月日3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '緊急時治療開始月日3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.緊急時治療開始月日3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property リハビリテーション() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.リハビリテーションColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 処置() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.処置Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '処置' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.処置Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 手術() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.手術Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '手術' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.手術Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 麻酔() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.麻酔Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '麻酔' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.麻酔Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 放射線治療() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.放射線治療Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '放射線治療' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.放射線治療Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 往診日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.往診日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '往診日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.往診日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 医療機関名往診() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.医療機関名往診Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '医療機関名往診' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.医療機関名往診Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通院日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.通院日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '通院日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.通院日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 医療機関名通院() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.医療機関名通院Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '医療機関名通院' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.医療機関名通院Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.摘要Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '摘要' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.摘要Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要1() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.摘要1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '摘要1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.摘要1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要2() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.摘要2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '摘要2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.摘要2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要3() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.摘要3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '摘要3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.摘要3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要4() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.摘要4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '摘要4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.摘要4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要5() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.摘要5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '摘要5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.摘要5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療傷病名() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.特定診療傷病名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '特定診療傷病名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.特定診療傷病名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号1() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.識別番号1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '識別番号1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.識別番号1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号2() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.識別番号2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '識別番号2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.識別番号2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号3() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.識別番号3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '識別番号3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.識別番号3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号4() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.識別番号4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '識別番号4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.識別番号4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号5() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.識別番号5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '識別番号5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.識別番号5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.回数1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '回数1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.回数1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.回数2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '回数2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.回数2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.回数3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '回数3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.回数3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.回数4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '回数4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.回数4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
