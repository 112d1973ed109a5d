Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.フリガナColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 'フリガナ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.フリガナColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者氏名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.被保険者氏名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '被保険者氏名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.被保険者氏名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '生年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.生年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.性別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '性別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.性別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.要介護状態区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '要介護状態区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.要介護状態区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 変更後要介護状態区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.変更後要介護状態区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '変更後要介護状態区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.変更後要介護状態区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 変更日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.変更日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '変更日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.変更日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援事業者事業所名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.居宅介護支援事業者事業所名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '居宅介護支援事業者事業所名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.居宅介護支援事業者事業所名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.担当者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '担当者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.担当者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 作成年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.作成年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '作成年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.作成年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 届出年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.届出年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '届出年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.届出年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.区分支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '区分支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.区分支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額適用期間開始() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.限度額適用期間開始Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '限度額適用期間開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.限度額適用期間開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額適用期間終了() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.限度額適用期間終了Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '限度額適用期間終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.限度額適用期間終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 前月までの短期入所利用日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.前月までの短期入所利用日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '前月までの短期入所利用日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.前月までの短期入所利用日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 割引率() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.割引率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 割引適用後単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.割引適用後単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '割引適用後単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.割引適用後単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.給付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.訪問介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '訪問介護種類支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.訪問介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.訪問入浴介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '訪問入浴介護種類支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.訪問入浴介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.訪問看護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '訪問看護種類支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.訪問看護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.訪問リハ種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '訪問リハ種類支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.訪問リハ種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.通所介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '通所介護種類支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.通所介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.通所リハ種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '通所リハ種類支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.通所リハ種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.福祉用具貸与種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '福祉用具貸与種類支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.福祉用具貸与種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.短期入所生活介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '短期入所生活介護種類支給限度基準額' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.短期入所生活介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.短期入所療養介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '短期入所療養介護種類支給限度基準額' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.短期入所療養介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 夜間対応型訪問介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.夜間対応型訪問介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '夜間対応型訪問介護種類支給限度基準額' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.夜間対応型訪問介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型通所介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.認知症対応型通所介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '認知症対応型通所介護種類支給限度基準額' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.認知症対応型通所介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型共同生活介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.認知症対応型共同生活介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '認知症対応型共同生活介護種類支給限度基準額' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.認知症対応型共同生活介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.訪問介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '訪問介護合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.訪問介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.訪問入浴介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '訪問入浴介護合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.訪問入浴介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.訪問看護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '訪問看護合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.訪問看護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.訪問リハ合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '訪問リハ合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.訪問リハ合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.通所介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '通所介護合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.通所介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票.通所リハ合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票' にある列 '通所リハ合計単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票.通所リハ合計単位数Column) = value
            End Set
        End Property
    End Class
    
End Class
