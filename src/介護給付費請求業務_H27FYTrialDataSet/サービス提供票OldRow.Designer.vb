Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票OldRow
        Inherits Global.System.Data.DataRow
        
        Private tableサービス提供票Old As サービス提供票OldDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費負担者番号1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.公費負担者番号1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '公費負担者番号1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.公費負担者番号1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費負担者番号2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.公費負担者番号2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '公費負担者番号2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.公費負担者番号2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.フリガナColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 'フリガナ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.フリガナColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者氏名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.被保険者氏名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '被保険者氏名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.被保険者氏名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '生年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.生年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.性別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '性別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.性別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.要介護状態区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '要介護状態区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.要介護状態区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 変更後要介護状態区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.変更後要介護状態区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '変更後要介護状態区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.変更後要介護状態区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 変更日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.変更日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '変更日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.変更日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援事業者事業所名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.居宅介護支援事業者事業所名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '居宅介護支援事業者事業所名' の値は DBNull " & _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.居宅介護支援事業者事業所名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.担当者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '担当者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.担当者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 作成年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.作成年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '作成年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.作成年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 届出年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.届出年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '届出年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.届出年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.区分支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '区分支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.区分支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額適用期間開始() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.限度額適用期間開始Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '限度額適用期間開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.限度額適用期間開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額適用期間終了() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.限度額適用期間終了Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '限度額適用期間終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.限度額適用期間終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 前月までの短期入所利用日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.前月までの短期入所利用日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '前月までの短期入所利用日数' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.前月までの短期入所利用日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 割引率() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.割引率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 割引適用後単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.割引適用後単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '割引適用後単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.割引適用後単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.給付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問介護種類支給限度基準額' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問入浴介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問入浴介護種類支給限度基準額' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問入浴介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問看護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問看護種類支給限度基準額' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問看護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問リハ種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問リハ種類支給限度基準額' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問リハ種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.通所介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '通所介護種類支給限度基準額' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.通所介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.通所リハ種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '通所リハ種類支給限度基準額' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.通所リハ種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.福祉用具貸与種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '福祉用具貸与種類支給限度基準額' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.福祉用具貸与種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.短期入所生活介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '短期入所生活介護種類支給限度基準額' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.短期入所生活介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.短期入所療養介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '短期入所療養介護種類支給限度基準額' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.短期入所療養介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問介護合計単位数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問入浴介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問入浴介護合計単位数' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問入浴介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問看護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問看護合計単位数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問看護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハ合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.訪問リハ合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '訪問リハ合計単位数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.訪問リハ合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.通所介護合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '通所介護合計単位数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.通所介護合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハ合計単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票Old.通所リハ合計単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票Old' にある列 '通所リハ合計単位数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票Old.通所リハ合計単位数Column) = value
            End Set
        End Property
        
    End Class
    
End Class
