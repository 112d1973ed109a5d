Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 級地区分2Row
        Inherits Global.System.Data.DataRow
        
        Private table級地区分2 As 級地区分2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防短期入所生活介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防短期入所生活介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防短期入所生活介護単価Null()
            Me(Me.table級地区分2.介護予防短期入所生活介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防短期入所療養介護_保健施設_単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防短期入所療養介護_保健施設_単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防短期入所療養介護_保健施設_単価Null()
            Me(Me.table級地区分2.介護予防短期入所療養介護_保健施設_単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防短期入所療養介護_病院_単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防短期入所療養介護_病院_単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防短期入所療養介護_病院_単価Null()
            Me(Me.table級地区分2.介護予防短期入所療養介護_病院_単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防居宅療養管理指導単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防居宅療養管理指導単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防居宅療養管理指導単価Null()
            Me(Me.table級地区分2.介護予防居宅療養管理指導単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防認知症対応型共同生活介護_短期利用以外_単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防認知症対応型共同生活介護_短期利用以外_単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防認知症対応型共同生活介護_短期利用以外_単価Null()
            Me(Me.table級地区分2.介護予防認知症対応型共同生活介護_短期利用以外_単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定施設入所者生活介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.特定施設入所者生活介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定施設入所者生活介護単価Null()
            Me(Me.table級地区分2.特定施設入所者生活介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防支援単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防支援単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防支援単価Null()
            Me(Me.table級地区分2.介護予防支援単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防認知症対応型共同生活介護_短期利用_単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防認知症対応型共同生活介護_短期利用_単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防認知症対応型共同生活介護_短期利用_単価Null()
            Me(Me.table級地区分2.介護予防認知症対応型共同生活介護_短期利用_単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is夜間対応型訪問介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.夜間対応型訪問介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set夜間対応型訪問介護単価Null()
            Me(Me.table級地区分2.夜間対応型訪問介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is認知症対応型通所介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.認知症対応型通所介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set認知症対応型通所介護単価Null()
            Me(Me.table級地区分2.認知症対応型通所介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is小規模多機能型居宅介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.小規模多機能型居宅介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set小規模多機能型居宅介護単価Null()
            Me(Me.table級地区分2.小規模多機能型居宅介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防認知症対応型通所介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防認知症対応型通所介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防認知症対応型通所介護単価Null()
            Me(Me.table級地区分2.介護予防認知症対応型通所介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護予防小規模多機能型居宅介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.介護予防小規模多機能型居宅介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護予防小規模多機能型居宅介護単価Null()
            Me(Me.table級地区分2.介護予防小規模多機能型居宅介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is地域密着型介護福祉施設入所者生活介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.地域密着型介護福祉施設入所者生活介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set地域密着型介護福祉施設入所者生活介護単価Null()
            Me(Me.table級地区分2.地域密着型介護福祉施設入所者生活介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is地域密着型特定施設入所者生活介護単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.地域密着型特定施設入所者生活介護単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set地域密着型特定施設入所者生活介護単価Null()
            Me(Me.table級地区分2.地域密着型特定施設入所者生活介護単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is認知症対応型共同生活介護_短期利用_単価Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.認知症対応型共同生活介護_短期利用_単価Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set認知症対応型共同生活介護_短期利用_単価Null()
            Me(Me.table級地区分2.認知症対応型共同生活介護_短期利用_単価Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス種類Null() As Boolean
            Return Me.IsNull(Me.table級地区分2.サービス種類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス種類Null()
            Me(Me.table級地区分2.サービス種類Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 級地区分別単位単価Row
        Inherits Global.System.Data.DataRow
        
        Private table級地区分別単位単価 As 級地区分別単位単価DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table級地区分別単位単価 = CType(Me.Table,級地区分別単位単価DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ID() As String
            Get
                Return CType(Me(Me.table級地区分別単位単価.IDColumn),String)
            End Get
            Set
                Me(Me.table級地区分別単位単価.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級地区分() As String
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.級地区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '級地区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.級地区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.訪問介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '訪問介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.訪問入浴介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '訪問入浴介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.訪問入浴介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.訪問看護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '訪問看護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.訪問看護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハビリテーション() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.訪問リハビリテーションColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '訪問リハビリテーション' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.訪問リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.通所介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハビリテーション() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.通所リハビリテーションColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '通所リハビリテーション' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.通所リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.福祉用具貸与Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '福祉用具貸与' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.福祉用具貸与Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.短期入所生活介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '短期入所生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.短期入所生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _短期入所療養介護_保健施設_() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価._短期入所療養介護_保健施設_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '短期入所療養介護(保健施設）' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価._短期入所療養介護_保健施設_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _短期入所療養介護_病院_() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価._短期入所療養介護_病院_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '短期入所療養介護(病院）' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価._短期入所療養介護_病院_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所生活介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防短期入所生活介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防短期入所生活介護' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防短期入所生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _介護予防短期入所療養介護_保健施設_() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価._介護予防短期入所療養介護_保健施設_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防短期入所療養介護(保健施設）' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価._介護予防短期入所療養介護_保健施設_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _介護予防短期入所療養介護_病院_() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価._介護予防短期入所療養介護_病院_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防短期入所療養介護(病院）' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価._介護予防短期入所療養介護_病院_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.居宅療養管理指導Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '居宅療養管理指導' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.居宅療養管理指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _認知症対応型共同生活介護_短期利用以外_() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価._認知症対応型共同生活介護_短期利用以外_Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '認知症対応型共同生活介護(短期利用以外)' "& _ 
                            "の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価._認知症対応型共同生活介護_短期利用以外_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.特定施設入所者生活介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '特定施設入所者生活介護' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.特定施設入所者生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防居宅療養管理指導() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防居宅療養管理指導Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防居宅療養管理指導' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防居宅療養管理指導Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入所者生活介護() As Double
            Get
                Try 
                    Return CType(Me(Me.table級地区分別単位単価.介護予防特定施設入所者生活介護Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分別単位単価' にある列 '介護予防特定施設入所者生活介護' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分別単位単価.介護予防特定施設入所者生活介護Column) = value
            End Set
        End Property
        
    End Class
    
End Class
