Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 'ID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '交換情報識別番号' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.交換情報識別番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property レコード種別コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.レコード種別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 'レコ"& _ 
                            "ード種別コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.レコード種別コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 'サービス"& _ 
                            "提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.サービス提供年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '事業所"& _ 
                            "番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 証記載保険所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.証記載保険所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '証記"& _ 
                            "載保険所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.証記載保険所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '被保"& _ 
                            "険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1負担者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費1負担者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費"& _ 
                            "1負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費1負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1受給者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費1受給者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費"& _ 
                            "1受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費1受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2負担者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費2負担者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費"& _ 
                            "2負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費2負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2受給者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費2受給者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費"& _ 
                            "2受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費2受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3負担者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費3負担者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費"& _ 
                            "3負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費3負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3受給者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費3受給者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '公費"& _ 
                            "3受給者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.公費3受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '生年"& _ 
                            "月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.生年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.性別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '性別"& _ 
                            "コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.性別コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.要介護状態区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '要介"& _ 
                            "護状態区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.要介護状態区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級措置入所者特例コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.級措置入所者特例コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '級"& _ 
                            "措置入所者特例コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.級措置入所者特例コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間_開始() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.認定有効期間_開始Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '認定"& _ 
                            "有効期間_開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.認定有効期間_開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定有効期間_終了() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.認定有効期間_終了Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '認定"& _ 
                            "有効期間_終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.認定有効期間_終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画作成区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.居宅サービス計画作成区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '居宅"& _ 
                            "サービス計画作成区分コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.居宅サービス計画作成区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画事業所番号_居宅介護支援事業所() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.居宅サービス計画事業所番号_居宅介護支援事業所Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '居宅"& _ 
                            "サービス計画事業所番号_居宅介護支援事業所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.居宅サービス計画事業所番号_居宅介護支援事業所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 開始年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.開始年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '開始"& _ 
                            "年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.開始年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 中止年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.中止年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '中止"& _ 
                            "年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.中止年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _中止理由_入所前の状況コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報._中止理由_入所前の状況コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '中止"& _ 
                            "理由・入所前の状況コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報._中止理由_入所前の状況コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所_院年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.入所_院年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '入所"& _ 
                            "_院年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.入所_院年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所_院年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.退所_院年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '退所"& _ 
                            "_院年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.退所_院年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所_院実日数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.入所_院実日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '入所"& _ 
                            "_院実日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.入所_院実日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 外泊日数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.外泊日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '外泊"& _ 
                            "日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.外泊日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所_院後の状態コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.退所_院後の状態コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '退所"& _ 
                            "_院後の状態コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.退所_院後の状態コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.保険給付率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報' にある列 '保険"& _ 
                            "給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_基本情報.保険給付率Column) = value
            End Set
        End Property
        
    End Class
    
End Class
