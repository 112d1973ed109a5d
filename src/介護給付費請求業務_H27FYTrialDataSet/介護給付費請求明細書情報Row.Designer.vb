Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護給付費請求明細書情報Row
        Inherits Global.System.Data.DataRow
        
        Private table介護給付費請求明細書情報 As 介護給付費請求明細書情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _指定_基準該当事業所区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報._指定_基準該当事業所区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '指定/基準該当事業所区分コード' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報._指定_基準該当事業所区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 'サービス提供年月' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.サービス提供年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 証記載保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.証記載保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '証記載保険者番号' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.証記載保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数単価() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.単位数単価Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '単位数単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.単位数単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費負担者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.公費負担者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '公費負担者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.公費負担者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費受給者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.公費受給者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '公費受給者番号' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.公費受給者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者生年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.被保険者生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '被保険者生年月日' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.被保険者生年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.性別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '性別コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.性別コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.要介護状態区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '要介護状態区分コード' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.要介護状態区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _認定有効期間_開始_() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報._認定有効期間_開始_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '認定有効期間(開始)' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報._認定有効期間_開始_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _認定有効期間_終了_() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報._認定有効期間_終了_Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '認定有効期間(終了)' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報._認定有効期間_終了_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画作成依頼届出年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.居宅サービス計画作成依頼届出年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '居宅サービス計画作成依頼届出年月日"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.居宅サービス計画作成依頼届出年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス計画費明細行番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.サービス計画費明細行番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 'サービス計画費明細行番号' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.サービス計画費明細行番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.サービスコードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 'サービスコード' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.サービスコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 回数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 'サービス単位数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位数合計() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.サービス単位数合計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 'サービス単位数合計' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.サービス単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求金額() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.請求金額Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '請求金額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.請求金額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当介護支援専門員番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.担当介護支援専門員番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '担当介護支援専門員番号' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.担当介護支援専門員番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要() As String
            Get
                Try 
                    Return CType(Me(Me.table介護給付費請求明細書情報.摘要Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護給付費請求明細書情報' にある列 '摘要' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護給付費請求明細書情報.摘要Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is交換情報識別番号Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.交換情報識別番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set交換情報識別番号Null()
            Me(Me.table介護給付費請求明細書情報.交換情報識別番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is事業所番号Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.事業所番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set事業所番号Null()
            Me(Me.table介護給付費請求明細書情報.事業所番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_指定_基準該当事業所区分コードNull() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報._指定_基準該当事業所区分コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_指定_基準該当事業所区分コードNull()
            Me(Me.table介護給付費請求明細書情報._指定_基準該当事業所区分コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス提供年月Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.サービス提供年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス提供年月Null()
            Me(Me.table介護給付費請求明細書情報.サービス提供年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is証記載保険者番号Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.証記載保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set証記載保険者番号Null()
            Me(Me.table介護給付費請求明細書情報.証記載保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is単位数単価Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.単位数単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set単位数単価Null()
            Me(Me.table介護給付費請求明細書情報.単位数単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is被保険者番号Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.被保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set被保険者番号Null()
            Me(Me.table介護給付費請求明細書情報.被保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費負担者番号Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.公費負担者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費負担者番号Null()
            Me(Me.table介護給付費請求明細書情報.公費負担者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費受給者番号Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.公費受給者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費受給者番号Null()
            Me(Me.table介護給付費請求明細書情報.公費受給者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is被保険者生年月日Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.被保険者生年月日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set被保険者生年月日Null()
            Me(Me.table介護給付費請求明細書情報.被保険者生年月日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is性別コードNull() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.性別コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set性別コードNull()
            Me(Me.table介護給付費請求明細書情報.性別コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is要介護状態区分コードNull() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.要介護状態区分コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set要介護状態区分コードNull()
            Me(Me.table介護給付費請求明細書情報.要介護状態区分コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_認定有効期間_開始_Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報._認定有効期間_開始_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_認定有効期間_開始_Null()
            Me(Me.table介護給付費請求明細書情報._認定有効期間_開始_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_認定有効期間_終了_Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報._認定有効期間_終了_Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_認定有効期間_終了_Null()
            Me(Me.table介護給付費請求明細書情報._認定有効期間_終了_Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅サービス計画作成依頼届出年月日Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.居宅サービス計画作成依頼届出年月日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅サービス計画作成依頼届出年月日Null()
            Me(Me.table介護給付費請求明細書情報.居宅サービス計画作成依頼届出年月日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス計画費明細行番号Null() As Boolean
            Return Me.IsNull(Me.table介護給付費請求明細書情報.サービス計画費明細行番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス計画費明細行番号Null()
            Me(Me.table介護給付費請求明細書情報.サービス計画費明細行番号Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
