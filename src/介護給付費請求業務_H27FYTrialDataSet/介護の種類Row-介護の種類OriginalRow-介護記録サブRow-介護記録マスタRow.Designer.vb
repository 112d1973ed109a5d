Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護の種類Row
        Inherits Global.System.Data.DataRow
        
        Private table介護の種類 As 介護の種類DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防日常生活支援事業Null() As Boolean
            Return Me.IsNull(Me.table介護の種類.介護予防日常生活支援事業Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防日常生活支援事業Null()
            Me(Me.table介護の種類.介護予防日常生活支援事業Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 介護の種類OriginalRow
        Inherits Global.System.Data.DataRow
        
        Private table介護の種類Original As 介護の種類OriginalDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table介護の種類Original = CType(Me.Table,介護の種類OriginalDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス() As String
            Get
                Try 
                    Return CType(Me(Me.table介護の種類Original.サービスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護の種類Original' にある列 'サービス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護の種類Original.サービスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類コード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護の種類Original.サービス種類コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護の種類Original' にある列 'サービス種類コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護の種類Original.サービス種類コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類() As String
            Get
                Try 
                    Return CType(Me(Me.table介護の種類Original.サービス種類Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護の種類Original' にある列 'サービス種類' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護の種類Original.サービス種類Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsサービスNull() As Boolean
            Return Me.IsNull(Me.table介護の種類Original.サービスColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetサービスNull()
            Me(Me.table介護の種類Original.サービスColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス種類コードNull() As Boolean
            Return Me.IsNull(Me.table介護の種類Original.サービス種類コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス種類コードNull()
            Me(Me.table介護の種類Original.サービス種類コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス種類Null() As Boolean
            Return Me.IsNull(Me.table介護の種類Original.サービス種類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス種類Null()
            Me(Me.table介護の種類Original.サービス種類Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 介護記録サブRow
        Inherits Global.System.Data.DataRow
        
        Private table介護記録サブ As 介護記録サブDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table介護記録サブ = CType(Me.Table,介護記録サブDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.整理番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.サービスコードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 'サービスコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.サービスコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実績計() As Double
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.実績計Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '実績計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.実績計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合成単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.合成単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '合成単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.合成単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.摘要Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '摘要' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.摘要Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 時間帯開始() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.時間帯開始Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '時間帯開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.時間帯開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 時間帯終了() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.時間帯終了Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '時間帯終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.時間帯終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.実施年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '実施年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.実施年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 割引率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.割引率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 算定単位() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録サブ.算定単位Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録サブ' にある列 '算定単位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録サブ.算定単位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is整理番号Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.整理番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set整理番号Null()
            Me(Me.table介護記録サブ.整理番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsサービスコードNull() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.サービスコードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetサービスコードNull()
            Me(Me.table介護記録サブ.サービスコードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is実績計Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.実績計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set実績計Null()
            Me(Me.table介護記録サブ.実績計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is合成単位数Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.合成単位数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set合成単位数Null()
            Me(Me.table介護記録サブ.合成単位数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is摘要Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.摘要Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set摘要Null()
            Me(Me.table介護記録サブ.摘要Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is時間帯開始Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.時間帯開始Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set時間帯開始Null()
            Me(Me.table介護記録サブ.時間帯開始Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is時間帯終了Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.時間帯終了Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set時間帯終了Null()
            Me(Me.table介護記録サブ.時間帯終了Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is実施年月Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.実施年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set実施年月Null()
            Me(Me.table介護記録サブ.実施年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is割引率Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.割引率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set割引率Null()
            Me(Me.table介護記録サブ.割引率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is単位数Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.単位数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set単位数Null()
            Me(Me.table介護記録サブ.単位数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is算定単位Null() As Boolean
            Return Me.IsNull(Me.table介護記録サブ.算定単位Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set算定単位Null()
            Me(Me.table介護記録サブ.算定単位Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 介護記録マスタRow
        Inherits Global.System.Data.DataRow
        
        Private table介護記録マスタ As 介護記録マスタDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table介護記録マスタ = CType(Me.Table,介護記録マスタDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.整理番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービスコード() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.サービスコードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 'サービスコード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.サービスコードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 時間帯() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.時間帯Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '時間帯' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.時間帯Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入院有() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.入院有Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '入院有' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.入院有Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入院無() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.入院無Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '入院無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.入院無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入院年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.入院年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '入院年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.入院年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退院年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.退院年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '退院年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.退院年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 外泊日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.外泊日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '外泊日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.外泊日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 主傷病() As String
            Get
                Try 
                    Return CType(Me(Me.table介護記録マスタ.主傷病Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '介護記録マスタ' にある列 '主傷病' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table介護記録マスタ.主傷病Column) = value
            End Set
        End Property
        
    End Class
    
End Class
