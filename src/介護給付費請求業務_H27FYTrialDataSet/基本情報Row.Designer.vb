Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 基本情報Row
        Inherits Global.System.Data.DataRow
        
        Private table基本情報 As 基本情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 'サービス提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.サービス提供年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 証記載保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.証記載保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '証記載保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.証記載保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1負担者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費1負担者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費1負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費1負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1受給者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費1受給者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費1受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費1受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2負担者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費2負担者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費2負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費2負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2受給者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費2受給者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費2受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費2受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3負担者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費3負担者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費3負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費3負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3受給者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費3受給者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費3受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費3受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '生年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.生年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別コード() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.性別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '性別コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.性別コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.要介護状態区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '要介護状態区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.要介護状態区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間開始年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.認定有効期間開始年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '認定有効期間開始年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.認定有効期間開始年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間終了年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.認定有効期間終了年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '認定有効期間終了年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.認定有効期間終了年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画作成区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.居宅サービス計画作成区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '居宅サービス計画作成区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.居宅サービス計画作成区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援事業所事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.居宅介護支援事業所事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '居宅介護支援事業所事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.居宅介護支援事業所事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 開始年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.開始年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '開始年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.開始年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 中止年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.中止年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '中止年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.中止年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 中止理由() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.中止理由Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '中止理由' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.中止理由Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.入所年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '入所年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.入所年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.退所年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '退所年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.退所年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所実日数() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.入所実日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '入所実日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.入所実日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 外泊日数() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.外泊日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '外泊日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.外泊日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所後の状態コード() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.退所後の状態コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '退所後の状態コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.退所後の状態コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.保険給付率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '保険給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.保険給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1給付率() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費1給付率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費1給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費1給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2給付率() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費2給付率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費2給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費2給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3給付率() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.公費3給付率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '公費3給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.公費3給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報保険サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.合計情報保険サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '合計情報保険サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.合計情報保険サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報保険請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.合計情報保険請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '合計情報保険請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.合計情報保険請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報保険利用者負担額() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.合計情報保険利用者負担額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '合計情報保険利用者負担額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.合計情報保険利用者負担額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報保険緊急時施設療養費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.合計情報保険緊急時施設療養費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '合計情報保険緊急時施設療養費請求額' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.合計情報保険緊急時施設療養費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報保険特定診療費請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.合計情報保険特定診療費請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '合計情報保険特定診療費請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.合計情報保険特定診療費請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報保険特定入所者介護サービス費等請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.合計情報保険特定入所者介護サービス費等請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '合計情報保険特定入所者介護サービス費等請求額' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.合計情報保険特定入所者介護サービス費等請求額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費1サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.合計情報公費1サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '合計情報公費1サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.合計情報公費1サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計情報公費1請求額() As String
            Get
                Try 
                    Return CType(Me(Me.table基本情報.合計情報公費1請求額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '基本情報' にある列 '合計情報公費1請求額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table基本情報.合計情報公費1請求額Column) = value
            End Set
        End Property
        
    End Class
    
End Class
