Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 事業者登録Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ入浴介助体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所リハ入浴介助体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所リハ入浴介助体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所リハ入浴介助体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ特別入浴介助体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所リハ特別入浴介助体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所リハ特別入浴介助体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所リハ特別入浴介助体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所リハ送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所リハ送迎体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所リハ送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与特別地域加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.福祉用具貸与特別地域加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '福祉用具貸与特別地域加算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.福祉用具貸与特別地域加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所生活介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所生活介護施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所生活介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護老健施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護老健施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護老健施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護診療所等施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護診療所等施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護診療所等施設等の区分' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護診療所等施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設入所者生活介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設入所者生活介護施設等の区分' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設入所者生活介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人福祉施設施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人福祉施設施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人福祉施設施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保健施設施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人保健施設施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人保健施設施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人保健施設施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設施設等の区分' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問看護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防訪問看護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防訪問看護施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防訪問看護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問リハ施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防訪問リハ施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防訪問リハ施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防訪問リハ施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所生活介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所生活介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所生活介護施設等の区分' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所生活介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養老健施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養老健施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養老健施設等の区分' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養老健施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養診療所等施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養診療所等施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養診療所等施設等の区分' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養診療所等施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入居者介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防特定施設入居者介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防特定施設入居者介護施設等の区分' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防特定施設入居者介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 夜間対応型訪問介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.夜間対応型訪問介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '夜間対応型訪問介護施設等の区分' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.夜間対応型訪問介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型通所介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.認知症対応型通所介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '認知症対応型通所介護施設等の区分' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.認知症対応型通所介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型通所介護入浴介助加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.認知症対応型通所介護入浴介助加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '認知症対応型通所介護入浴介助加算' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.認知症対応型通所介護入浴介助加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型特定施設入居者介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型特定施設入居者介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型特定施設入居者介護施設等の区分' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型特定施設入居者介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型介護老人福祉施設施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型介護老人福祉施設施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型介護老人福祉施設施設等の区分' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型介護老人福祉施設施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型福祉施設精神科医師定期的診療指導() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型福祉施設精神科医師定期的診療指導Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型福祉施設精神科医師定期的診療指導' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型福祉施設精神科医師定期的診療指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型特定施設入居者介護機能訓練指導体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型特定施設入居者介護機能訓練指導体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型特定施設入居者介護機能訓練指導体制' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型特定施設入居者介護機能訓練指導体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防認知症対応型通所介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防認知症対応型通所介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防認知症対応型通所介護施設等の区分' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防認知症対応型通所介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護人員配置区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所生活介護人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所生活介護人員配置区分' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所生活介護人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護機能訓練指導体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所生活介護機能訓練指導体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所生活介護機能訓練指導体制' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所生活介護機能訓練指導体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護夜間勤務条件基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所生活介護夜間勤務条件基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所生活介護夜間勤務条件基準' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所生活介護夜間勤務条件基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所生活介護送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所生活介護送迎体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所生活介護送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院療養型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護病院療養型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護病院療養型人員配置区分' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護病院療養型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護診療所療養型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護診療所療養型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護診療所療養型人員配置区分' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護診療所療養型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護認知症疾患型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護認知症疾患型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護認知症疾患型人員配置区分' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護認知症疾患型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護ユニット型認知症疾患型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護ユニット型認知症疾患型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護ユニット型認知症疾患型人員配置区"& _ 
                            "分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護ユニット型認知症疾患型人員配置区分Column) = value
            End Set
        End Property
        
    End Class
    
End Class
