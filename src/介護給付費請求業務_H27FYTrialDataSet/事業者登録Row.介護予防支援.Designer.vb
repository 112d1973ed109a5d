Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 事業者登録Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防支援() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防支援Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防支援' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防支援Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設サービス() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人福祉施設サービスColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人福祉施設サービス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人福祉施設サービスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保健施設サービス() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人保健施設サービスColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人保健施設サービス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人保健施設サービスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設サービス() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設サービスColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設サービス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設サービスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型介護老人福祉施設() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型介護老人福祉施設Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型介護老人福祉施設' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型介護老人福祉施設Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定入所者介護サービス等() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定入所者介護サービス等Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定入所者介護サービス等' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定入所者介護サービス等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防訪問介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防訪問介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問入浴介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防訪問入浴介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防訪問入浴介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防訪問入浴介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問看護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防訪問看護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防訪問看護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防訪問看護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問リハビリテーション() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防訪問リハビリテーションColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防訪問リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防訪問リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防通所リハビリテーション() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防通所リハビリテーションColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防通所リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防通所リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防福祉用具貸与() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防福祉用具貸与Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防福祉用具貸与' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防福祉用具貸与Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 夜間対応型訪問介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.夜間対応型訪問介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '夜間対応型訪問介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.夜間対応型訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.認知症対応型通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '認知症対応型通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.認知症対応型通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 小規模多機能型居宅介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.小規模多機能型居宅介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '小規模多機能型居宅介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.小規模多機能型居宅介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防認知症対応型通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防認知症対応型通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防認知症対応型通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防認知症対応型通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防小規模多機能型居宅介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防小規模多機能型居宅介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防小規模多機能型居宅介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防小規模多機能型居宅介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property その他_市町村特別給付等() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.その他_市町村特別給付等Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 'その他_市町村特別給付等' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.その他_市町村特別給付等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.実施年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '実施年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.実施年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問介護施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護特別地域加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問介護特別地域加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問介護特別地域加算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問介護特別地域加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護特別地域加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問入浴介護特別地域加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問入浴介護特別地域加算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問入浴介護特別地域加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問看護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問看護施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問看護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護特別地域加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問看護特別地域加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問看護特別地域加算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問看護特別地域加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護緊急時訪問看護加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問看護緊急時訪問看護加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問看護緊急時訪問看護加算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問看護緊急時訪問看護加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護特別管理体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問看護特別管理体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問看護特別管理体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問看護特別管理体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問リハ施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問リハ施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問リハ施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護機能訓練指導体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護機能訓練指導体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護機能訓練指導体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護機能訓練指導体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護食事提供体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護食事提供体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護食事提供体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護食事提供体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護入浴介助体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護入浴介助体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護入浴介助体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護入浴介助体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護特別入浴介助体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護特別入浴介助体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護特別入浴介助体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護特別入浴介助体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護送迎体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所リハ施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所リハ施設等の区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所リハ施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ食事提供体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所リハ食事提供体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所リハ食事提供体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所リハ食事提供体制Column) = value
            End Set
        End Property
        
    End Class
    
End Class
