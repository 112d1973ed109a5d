Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 社会福祉法人軽減額情報Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is軽減額Null() As Boolean
            Return Me.IsNull(Me.table社会福祉法人軽減額情報.軽減額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set軽減額Null()
            Me(Me.table社会福祉法人軽減額情報.軽減額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is軽減後利用者負担額Null() As Boolean
            Return Me.IsNull(Me.table社会福祉法人軽減額情報.軽減後利用者負担額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set軽減後利用者負担額Null()
            Me(Me.table社会福祉法人軽減額情報.軽減後利用者負担額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is備考Null() As Boolean
            Return Me.IsNull(Me.table社会福祉法人軽減額情報.備考Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set備考Null()
            Me(Me.table社会福祉法人軽減額情報.備考Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 種類支給限度額Row
        Inherits Global.System.Data.DataRow
        
        Private table種類支給限度額 As 種類支給限度額DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table種類支給限度額 = CType(Me.Table,種類支給限度額DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額訪問介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額訪問介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額訪問介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額訪問入浴() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額訪問入浴Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額訪問入浴' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額訪問入浴Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額訪問看護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額訪問看護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額訪問看護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額訪問看護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額訪問リハ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額訪問リハColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額訪問リハ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額訪問リハColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額通所介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額通所リハ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額通所リハColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額通所リハ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額通所リハColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額福祉用具貸与() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額福祉用具貸与Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額福祉用具貸与' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額福祉用具貸与Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額短期入所生活介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額短期入所生活介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額短期入所生活介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額短期入所生活介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額短期入所療養介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額短期入所療養介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額短期入所療養介護' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額短期入所療養介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額夜間対応型訪問介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額夜間対応型訪問介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額夜間対応型訪問介護' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額夜間対応型訪問介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 種類支給限度額認知症対応型通所介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.種類支給限度額認知症対応型通所介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '種類支給限度額認知症対応型通所介護' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.種類支給限度額認知症対応型通所介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度額.表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度額' にある列 '表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度額.表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額訪問介護Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額訪問介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額訪問介護Null()
            Me(Me.table種類支給限度額.種類支給限度額訪問介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額訪問入浴Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額訪問入浴Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額訪問入浴Null()
            Me(Me.table種類支給限度額.種類支給限度額訪問入浴Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額訪問看護Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額訪問看護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額訪問看護Null()
            Me(Me.table種類支給限度額.種類支給限度額訪問看護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額訪問リハNull() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額訪問リハColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額訪問リハNull()
            Me(Me.table種類支給限度額.種類支給限度額訪問リハColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額通所介護Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額通所介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額通所介護Null()
            Me(Me.table種類支給限度額.種類支給限度額通所介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額通所リハNull() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額通所リハColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額通所リハNull()
            Me(Me.table種類支給限度額.種類支給限度額通所リハColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額福祉用具貸与Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額福祉用具貸与Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額福祉用具貸与Null()
            Me(Me.table種類支給限度額.種類支給限度額福祉用具貸与Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額短期入所生活介護Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額短期入所生活介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額短期入所生活介護Null()
            Me(Me.table種類支給限度額.種類支給限度額短期入所生活介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額短期入所療養介護Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額短期入所療養介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額短期入所療養介護Null()
            Me(Me.table種類支給限度額.種類支給限度額短期入所療養介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額夜間対応型訪問介護Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額夜間対応型訪問介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額夜間対応型訪問介護Null()
            Me(Me.table種類支給限度額.種類支給限度額夜間対応型訪問介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is種類支給限度額認知症対応型通所介護Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.種類支給限度額認知症対応型通所介護Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set種類支給限度額認知症対応型通所介護Null()
            Me(Me.table種類支給限度額.種類支給限度額認知症対応型通所介護Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is表示Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度額.表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set表示Null()
            Me(Me.table種類支給限度額.表示Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 種類支給限度基準額Row
        Inherits Global.System.Data.DataRow
        
        Private table種類支給限度基準額 As 種類支給限度基準額DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table種類支給限度基準額 = CType(Me.Table,種類支給限度基準額DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス種類() As String
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.サービス種類Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 'サービス種類' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.サービス種類Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要支援1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.要支援1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 '要支援1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.要支援1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要支援2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.要支援2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 '要支援2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.要支援2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 経過的要介護() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.経過的要介護Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 '経過的要介護' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.経過的要介護Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護1() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.要介護1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 '要介護1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.要介護1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.要介護2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 '要介護2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.要介護2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.要介護3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 '要介護3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.要介護3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護4() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.要介護4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 '要介護4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.要介護4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護5() As Integer
            Get
                Try 
                    Return CType(Me(Me.table種類支給限度基準額.要介護5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '種類支給限度基準額' にある列 '要介護5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table種類支給限度基準額.要介護5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス種類Null() As Boolean
            Return Me.IsNull(Me.table種類支給限度基準額.サービス種類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス種類Null()
            Me(Me.table種類支給限度基準額.サービス種類Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
