Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 公費給付Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護療養型医療施設Null()
            Me(Me.table公費給付.介護療養型医療施設Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅介護支援Null() As Boolean
            Return Me.IsNull(Me.table公費給付.居宅介護支援Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅介護支援Null()
            Me(Me.table公費給付.居宅介護支援Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is有効期間開始Null() As Boolean
            Return Me.IsNull(Me.table公費給付.有効期間開始Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set有効期間開始Null()
            Me(Me.table公費給付.有効期間開始Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is有効期間終了Null() As Boolean
            Return Me.IsNull(Me.table公費給付.有効期間終了Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set有効期間終了Null()
            Me(Me.table公費給付.有効期間終了Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費摘要区分Null() As Boolean
            Return Me.IsNull(Me.table公費給付.公費摘要区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費摘要区分Null()
            Me(Me.table公費給付.公費摘要区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is実施年月Null() As Boolean
            Return Me.IsNull(Me.table公費給付.実施年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set実施年月Null()
            Me(Me.table公費給付.実施年月Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class 刻み数Row
        Inherits Global.System.Data.DataRow
        
        Private table刻み数 As 刻み数DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table刻み数 = CType(Me.Table,刻み数DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 提供時間() As String
            Get
                Try 
                    Return CType(Me(Me.table刻み数.提供時間Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '刻み数' にある列 '提供時間' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table刻み数.提供時間Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property きざみ数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table刻み数.きざみ数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '刻み数' にある列 'きざみ数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table刻み数.きざみ数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is提供時間Null() As Boolean
            Return Me.IsNull(Me.table刻み数.提供時間Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set提供時間Null()
            Me(Me.table刻み数.提供時間Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isきざみ数Null() As Boolean
            Return Me.IsNull(Me.table刻み数.きざみ数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setきざみ数Null()
            Me(Me.table刻み数.きざみ数Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 事業者登録Row
        Inherits Global.System.Data.DataRow
        
        Private table事業者登録 As 事業者登録DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table事業者登録 = CType(Me.Table,事業者登録DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.整理番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス事業者() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.居宅サービス事業者Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '居宅サービス事業者' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.居宅サービス事業者Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.居宅サービス事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '居宅サービス事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.居宅サービス事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 代表者名() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.代表者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '代表者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.代表者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 郵便番号() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.郵便番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '郵便番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.郵便番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 所在地() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.所在地Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '所在地' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.所在地Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 連絡先() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.連絡先Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '連絡先' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.連絡先Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FAX() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.FAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 'FAX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.FAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級地区分() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.級地区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '級地区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.級地区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス識別() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.サービス識別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 'サービス識別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.サービス識別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 法人等種別() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.法人等種別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '法人等種別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.法人等種別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護割引率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問介護割引率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問介護割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問介護割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴割引率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問入浴割引率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問入浴割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問入浴割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護割引率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所介護割引率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所介護割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所介護割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活割引率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所生活割引率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所生活割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所生活割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型割引率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.痴呆対応型割引率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '痴呆対応型割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.痴呆対応型割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設割引率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特定施設割引率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特定施設割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特定施設割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設割引率() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護老人福祉施設割引率Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護老人福祉施設割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護老人福祉施設割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 基準該当事業所の介護報酬() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.基準該当事業所の介護報酬Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '基準該当事業所の介護報酬' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.基準該当事業所の介護報酬Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.居宅療養管理指導単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '居宅療養管理指導単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.居宅療養管理指導単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.福祉用具貸与単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '福祉用具貸与単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.福祉用具貸与単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.居宅介護支援単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '居宅介護支援単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.居宅介護支援単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問看護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問看護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問看護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハビリ単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.訪問リハビリ単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '訪問リハビリ単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.訪問リハビリ単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハビリ単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.通所リハビリ単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '通所リハビリ単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.通所リハビリ単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所生活介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.短期入所療養単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '短期入所療養単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.短期入所療養単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護福祉施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護福祉施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護福祉施設単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護福祉施設単価Column) = value
            End Set
        End Property
        
    End Class
    
End Class
