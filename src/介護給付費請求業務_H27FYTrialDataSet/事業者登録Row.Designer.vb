Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 事業者登録Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護保険施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護保険施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護保険施設単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護保険施設単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護療養施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護療養施設単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護療養施設単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問入浴介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問入浴介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問入浴介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型共同生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.痴呆対応型共同生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '痴呆対応型共同生活介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.痴呆対応型共同生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設入所者生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設入所者生活介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設入所者生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 'サービス提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.サービス提供年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問入浴介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問入浴介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問入浴介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問看護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問看護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問看護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハビリテーション() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問リハビリテーションColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハビリテーション() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所リハビリテーションColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.福祉用具貸与Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '福祉用具貸与' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.福祉用具貸与Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所生活介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護_保健() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護_保健Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護_保健' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護_保健Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護_医療施設等() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養介護_医療施設等Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養介護_医療施設等' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養介護_医療施設等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所生活介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所生活介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護_保健() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養介護_保健Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養介護_保健' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養介護_保健Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護_医療施設等() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防短期入所療養介護_医療施設等Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防短期入所療養介護_医療施設等' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防短期入所療養介護_医療施設等Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.居宅療養管理指導Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '居宅療養管理指導' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.居宅療養管理指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型共同生活介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.認知症対応型共同生活介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '認知症対応型共同生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.認知症対応型共同生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入居者生活介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設入居者生活介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設入居者生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設入居者生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防居宅療養管理指導() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防居宅療養管理指導Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防居宅療養管理指導' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防居宅療養管理指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入居者生活介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防特定施設入居者生活介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防特定施設入居者生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防特定施設入居者生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 地域密着型特定施設入居者生活介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.地域密着型特定施設入居者生活介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '地域密着型特定施設入居者生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.地域密着型特定施設入居者生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防認知症対応型共同生活介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防認知症対応型共同生活介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防認知症対応型共同生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防認知症対応型共同生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型共同生活介護_短期利用型() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.認知症対応型共同生活介護_短期利用型Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '認知症対応型共同生活介護_短期利用型' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.認知症対応型共同生活介護_短期利用型Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防認知症対応型共同生活介護_短期利用型() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防認知症対応型共同生活介護_短期利用型Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防認知症対応型共同生活介護_短期利用型' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防認知症対応型共同生活介護_短期利用型Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定福祉用具販売() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定福祉用具販売Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定福祉用具販売' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定福祉用具販売Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 住宅改修() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.住宅改修Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '住宅改修' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.住宅改修Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.居宅介護支援Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '居宅介護支援' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.居宅介護支援Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定介護予防福祉用具販売() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定介護予防福祉用具販売Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定介護予防福祉用具販売' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定介護予防福祉用具販売Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防住宅改修() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護予防住宅改修Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護予防住宅改修' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護予防住宅改修Column) = value
            End Set
        End Property
        
    End Class
    
End Class
