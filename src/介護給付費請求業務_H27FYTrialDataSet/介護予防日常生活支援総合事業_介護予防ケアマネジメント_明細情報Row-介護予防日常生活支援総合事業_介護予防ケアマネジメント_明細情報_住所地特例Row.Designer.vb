Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報Row
        Inherits Global.System.Data.DataRow
        
        Private table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報 As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費3対象サービス単位数Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報.公費3対象サービス単位数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費3対象サービス単位数Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報.公費3対象サービス単位数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is摘要Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報.摘要Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set摘要Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報.摘要Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例Row
        Inherits Global.System.Data.DataRow
        
        Private table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 As 介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例 = CType(Me.Table,介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '交換情報識別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.交換情報識別番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property レコード種別コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.レコード種別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 'レコード種別コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.レコード種別コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 'サービス提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス提供年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 証記載保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.証記載保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '証記載保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.証記載保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス種類コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 'サービス種類コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス種類コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス項目コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス項目コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 'サービス項目コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス項目コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日数_回数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.日数_回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '日数_回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.日数_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1対象日数_回数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費1対象日数_回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '公費1対象日数_回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費1対象日数_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2対象日数_回数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費2対象日数_回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '公費2対象日数_回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費2対象日数_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3対象日数_回数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費3対象日数_回数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '公費3対象日数_回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費3対象日数_回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 'サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1対象サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費1対象サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '公費1対象サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費1対象サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2対象サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費2対象サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '公費2対象サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費2対象サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3対象サービス単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費3対象サービス単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '公費3対象サービス単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.公費3対象サービス単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 施設所在保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.施設所在保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '施設所在保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.施設所在保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要() As String
            Get
                Try 
                    Return CType(Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.摘要Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例' にあ"& _ 
                            "る列 '摘要' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.摘要Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is交換情報識別番号Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.交換情報識別番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set交換情報識別番号Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.交換情報識別番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isレコード種別コードNull() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.レコード種別コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setレコード種別コードNull()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.レコード種別コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス提供年月Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス提供年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス提供年月Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス提供年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is事業所番号Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.事業所番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set事業所番号Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.事業所番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is証記載保険者番号Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.証記載保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set証記載保険者番号Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.証記載保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is被保険者番号Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.被保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set被保険者番号Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.被保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス種類コードNull() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス種類コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス種類コードNull()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス種類コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス項目コードNull() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス項目コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス項目コードNull()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.サービス項目コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is単位数Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.単位数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set単位数Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.単位数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is日数_回数Null() As Boolean
            Return Me.IsNull(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.日数_回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set日数_回数Null()
            Me(Me.table介護予防日常生活支援総合事業_介護予防ケアマネジメント_明細情報_住所地特例.日数_回数Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
