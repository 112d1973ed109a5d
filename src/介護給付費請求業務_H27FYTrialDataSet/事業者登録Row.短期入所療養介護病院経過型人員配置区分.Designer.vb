Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 事業者登録Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院経過型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護病院経過型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護病院経過型人員配置区分' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護病院経過型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健リハビリ加算状況体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護老健リハビリ加算状況体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護老健リハビリ加算状況体制' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護老健リハビリ加算状況体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護老健人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護老健人員配置区分' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護老健人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健痴呆専門棟() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護老健痴呆専門棟Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護老健痴呆専門棟' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護老健痴呆専門棟Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護老健送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護老健送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護老健送迎体制' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護老健送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護施設等の区分' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院療養型施設等の区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護病院療養型施設等の区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護病院療養型施設等の区分' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護病院療養型施設等の区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院療養型療養環境基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護病院療養型療養環境基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護病院療養型療養環境基準' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護病院療養型療養環境基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院療養型医師の配置基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護病院療養型医師の配置基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護病院療養型医師の配置基準' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護病院療養型医師の配置基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院療養型夜間勤務条件基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護病院療養型夜間勤務条件基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護病院療養型夜間勤務条件基準' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護病院療養型夜間勤務条件基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護病院療養型送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護病院療養型送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護病院療養型送迎体制' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護病院療養型送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護診療所療養型療養環境基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護診療所療養型療養環境基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護診療所療養型療養環境基準' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護診療所療養型療養環境基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護診療所療養型送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護診療所療養型送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護診療所療養型送迎体制' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護診療所療養型送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護痴呆疾患型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護痴呆疾患型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護痴呆疾患型人員配置区分' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護痴呆疾患型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護痴呆疾患型送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護痴呆疾患型送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護痴呆疾患型送迎体制' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護痴呆疾患型送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護ユニット型認知症疾患型送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護ユニット型認知症疾患型送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護ユニット型認知症疾患型送迎体制' "& _ 
                            "の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護ユニット型認知症疾患型送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護療養環境基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護療養環境基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護療養環境基準' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護療養環境基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護医師の配置基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護医師の配置基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護医師の配置基準' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護医師の配置基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護夜間勤務条件基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護夜間勤務条件基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護夜間勤務条件基準' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護夜間勤務条件基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護送迎体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護送迎体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護送迎体制' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護送迎体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設病院療養型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設病院療養型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設病院療養型人員配置区分' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設病院療養型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設診療所型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設診療所型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設診療所型人員配置区分' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設診療所型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設認知症疾患型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設認知症疾患型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設認知症疾患型人員配置区分' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設認知症疾患型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設ユニット型認知症疾患型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設ユニット型認知症疾患型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設ユニット型認知症疾患型人員配置"& _ 
                            "区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設ユニット型認知症疾患型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設病院経過型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養型医療施設病院経過型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養型医療施設病院経過型人員配置区分' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養型医療施設病院経過型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入居者生活介護有料老人ホーム人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設入居者生活介護有料老人ホーム人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設入居者生活介護有料老人ホーム人員配置区分"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設入居者生活介護有料老人ホーム人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入居者生活介護軽費老人ホーム人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設入居者生活介護軽費老人ホーム人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設入居者生活介護軽費老人ホーム人員配置区分"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設入居者生活介護軽費老人ホーム人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入居者生活介護養護老人ホーム人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設入居者生活介護養護老人ホーム人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設入居者生活介護養護老人ホーム人員配置区分"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設入居者生活介護養護老人ホーム人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設入居者生活介護高齢者専用賃貸住宅人員配"& _ 
                            "置区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設入居者生活介護高齢者専用賃貸住宅人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護病院療養型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養介護病院療養型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養介護病院療養型人員配置区分"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養介護病院療養型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護診療所療養型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養介護診療所療養型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養介護診療所療養型人員配置区"& _ 
                            "分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養介護診療所療養型人員配置区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護診認知症疾患型人員配置区分() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養介護診認知症疾患型人員配置区分Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養介護診認知症疾患型人員配置"& _ 
                            "区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養介護診認知症疾患型人員配置区分Column) = value
            End Set
        End Property
        
    End Class
    
End Class
