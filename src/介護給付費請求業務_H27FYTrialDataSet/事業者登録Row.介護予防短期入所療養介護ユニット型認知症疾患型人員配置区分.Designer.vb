Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 事業者登録Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養介護ユニット型認知症疾患型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護病院経過型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養介護病院経過型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養介護病院経過型人員配置区分'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養介護病院経過型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入居者生活介護有料老人ホーム人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防特定施設入居者生活介護有料老人ホーム人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防特定施設入居者生活介護有料老人ホーム人員配置区分"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防特定施設入居者生活介護有料老人ホーム人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防特定施設入居者生活介護軽費老人ホーム人員配置"& _ 
                            "区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防特定施設入居者生活介護軽費老人ホーム人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入居者生活介護養護老人ホーム人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防特定施設入居者生活介護養護老人ホーム人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防特定施設入居者生活介護養護老人ホーム人員配置"& _ 
                            "区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防特定施設入居者生活介護養護老人ホーム人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員"& _ 
                            "配置区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型介護老人福祉施設人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型介護老人福祉施設人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型介護老人福祉施設人員配置区分' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型介護老人福祉施設人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型介護老人福祉施設機能訓練体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型介護老人福祉施設機能訓練体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型介護老人福祉施設機能訓練体制' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型介護老人福祉施設機能訓練体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型介護老人福祉施設常勤専従医師配置() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型介護老人福祉施設常勤専従医師配置Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型介護老人福祉施設常勤専従医師配置' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型介護老人福祉施設常勤専従医師配置Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型介護老人福祉施設精神科医師定期的診療指導() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型介護老人福祉施設精神科医師定期的診療指導Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型介護老人福祉施設精神科医師定期的診療指導'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型介護老人福祉施設精神科医師定期的診療指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型介護老人福祉施設夜間勤務条件基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型介護老人福祉施設夜間勤務条件基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型介護老人福祉施設夜間勤務条件基準' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型介護老人福祉施設夜間勤務条件基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設療養型環境基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設療養型環境基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設療養型環境基準' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設療養型環境基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設療養型医師の配置基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設療養型医師の配置基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設療養型医師の配置基準' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設療養型医師の配置基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設療養型夜間勤務条件基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設療養型夜間勤務条件基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設療養型夜間勤務条件基準' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設療養型夜間勤務条件基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型診療所施設療養型環境基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型診療所施設療養型環境基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型診療所施設療養型環境基準' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型診療所施設療養型環境基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入居者生活介護機能訓練指導体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設入居者生活介護機能訓練指導体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設入居者生活介護機能訓練指導体制' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設入居者生活介護機能訓練指導体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援特別地域加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.居宅介護支援特別地域加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '居宅介護支援特別地域加算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.居宅介護支援特別地域加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設機能訓練指導体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人福祉施設機能訓練指導体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人福祉施設機能訓練指導体制' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人福祉施設機能訓練指導体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設常勤専従医師配置() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人福祉施設常勤専従医師配置Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人福祉施設常勤専従医師配置' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人福祉施設常勤専従医師配置Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設精神科医師定期的療養指導() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人福祉施設精神科医師定期的療養指導Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人福祉施設精神科医師定期的療養指導' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人福祉施設精神科医師定期的療養指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設夜間勤務条件基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人福祉施設夜間勤務条件基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人福祉施設夜間勤務条件基準' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人福祉施設夜間勤務条件基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保健施設リハビリの加算の状況() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人保健施設リハビリの加算の状況Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人保健施設リハビリの加算の状況' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人保健施設リハビリの加算の状況Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保健施設痴呆専門棟() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人保健施設痴呆専門棟Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人保健施設痴呆専門棟' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人保健施設痴呆専門棟Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特別地域加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特別地域加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特別地域加算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特別地域加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時訪問看護加算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.緊急時訪問看護加算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '緊急時訪問看護加算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.緊急時訪問看護加算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特別管理体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特別管理体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特別管理体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特別管理体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 機能訓練体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.機能訓練体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '機能訓練体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.機能訓練体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 食事提供体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.食事提供体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '食事提供体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.食事提供体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入浴介助体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.入浴介助体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '入浴介助体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.入浴介助体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '送迎体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 常勤専従医師配置() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.常勤専従医師配置Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '常勤専従医師配置' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.常勤専従医師配置Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 医師の配置基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.医師の配置基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '医師の配置基準' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.医師の配置基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 精神科医師定期的療養指導() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.精神科医師定期的療養指導Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '精神科医師定期的療養指導' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.精神科医師定期的療養指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 夜間勤務条件() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.夜間勤務条件Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '夜間勤務条件' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.夜間勤務条件Column) = value
            End Set
        End Property
        
    End Class
    
End Class
