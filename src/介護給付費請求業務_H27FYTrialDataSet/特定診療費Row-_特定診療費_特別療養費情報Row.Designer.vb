Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 特定診療費Row
        Inherits Global.System.Data.DataRow
        
        Private table特定診療費 As 特定診療費DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費.識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費' にある列 '識別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費.識別番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療費の内容() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費.特定診療費の内容Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費' にある列 '特定診療費の内容' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費.特定診療費の内容Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数() As Double
            Get
                Try 
                    Return CType(Me(Me.table特定診療費.単位数Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費' にある列 '単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費.単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 算定単位() As String
            Get
                Try 
                    Return CType(Me(Me.table特定診療費.算定単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費' にある列 '算定単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table特定診療費.算定単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is識別番号Null() As Boolean
            Return Me.IsNull(Me.table特定診療費.識別番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set識別番号Null()
            Me(Me.table特定診療費.識別番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定診療費の内容Null() As Boolean
            Return Me.IsNull(Me.table特定診療費.特定診療費の内容Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定診療費の内容Null()
            Me(Me.table特定診療費.特定診療費の内容Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is単位数Null() As Boolean
            Return Me.IsNull(Me.table特定診療費.単位数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set単位数Null()
            Me(Me.table特定診療費.単位数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is算定単位Null() As Boolean
            Return Me.IsNull(Me.table特定診療費.算定単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set算定単位Null()
            Me(Me.table特定診療費.算定単位Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row class for table _特定診療費_特別療養費情報
    '''</summary>
    Partial Public Class _特定診療費_特別療養費情報Row
        Inherits Global.System.Data.DataRow
        
        Private _table特定診療費_特別療養費情報 As _特定診療費_特別療養費情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._table特定診療費_特別療養費情報 = CType(Me.Table,_特定診療費_特別療養費情報DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '交換情報識別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.交換情報識別番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property レコード種別コード() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.レコード種別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 'レコード種別コード' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.レコード種別コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月日() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.サービス提供年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 'サービス提供年月日' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.サービス提供年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '事業所番号' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 証記載保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.証記載保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '証記載保険者番号' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.証記載保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '被保険者番号' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定診療費情報レコード順次番号() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.特定診療費情報レコード順次番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '特定診療費情報レコード順次番"& _ 
                            "号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.特定診療費情報レコード順次番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 傷病名() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.傷病名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '傷病名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.傷病名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 識別番号() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '識別番号' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.識別番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険回数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.保険回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '保険回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.保険回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.保険サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '保険サービス単位数' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.保険サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険合計単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.保険合計単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '保険合計単位数' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.保険合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1回数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費1回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費1回数' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費1回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費1サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費1サービス単位数' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費1サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1合計単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費1合計単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費1合計単位数' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費1合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2回数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費2回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費2回数' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費2回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費2サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費2サービス単位数' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費2サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2合計単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費2合計単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費2合計単位数' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費2合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3回数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費3回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費3回数' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費3回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費3サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費3サービス単位数' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費3サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3合計単位数() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.公費3合計単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '公費3合計単位数' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.公費3合計単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要() As String
            Get
                Try 
                    Return CType(Me(Me._table特定診療費_特別療養費情報.摘要Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '特定診療費・特別療養費情報' にある列 '摘要' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me._table特定診療費_特別療養費情報.摘要Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is交換情報識別番号Null() As Boolean
            Return Me.IsNull(Me._table特定診療費_特別療養費情報.交換情報識別番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set交換情報識別番号Null()
            Me(Me._table特定診療費_特別療養費情報.交換情報識別番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isレコード種別コードNull() As Boolean
            Return Me.IsNull(Me._table特定診療費_特別療養費情報.レコード種別コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setレコード種別コードNull()
            Me(Me._table特定診療費_特別療養費情報.レコード種別コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス提供年月日Null() As Boolean
            Return Me.IsNull(Me._table特定診療費_特別療養費情報.サービス提供年月日Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス提供年月日Null()
            Me(Me._table特定診療費_特別療養費情報.サービス提供年月日Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is事業所番号Null() As Boolean
            Return Me.IsNull(Me._table特定診療費_特別療養費情報.事業所番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set事業所番号Null()
            Me(Me._table特定診療費_特別療養費情報.事業所番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is証記載保険者番号Null() As Boolean
            Return Me.IsNull(Me._table特定診療費_特別療養費情報.証記載保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set証記載保険者番号Null()
            Me(Me._table特定診療費_特別療養費情報.証記載保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is被保険者番号Null() As Boolean
            Return Me.IsNull(Me._table特定診療費_特別療養費情報.被保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set被保険者番号Null()
            Me(Me._table特定診療費_特別療養費情報.被保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
