Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class zstblDeleteOrderRow
        Inherits Global.System.Data.DataRow
        
        Private tablezstblDeleteOrder As zstblDeleteOrderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablezstblDeleteOrder = CType(Me.Table,zstblDeleteOrderDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property [Order]() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablezstblDeleteOrder.OrderColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'zstblDeleteOrder' にある列 'Order' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablezstblDeleteOrder.OrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TableName() As String
            Get
                Try 
                    Return CType(Me(Me.tablezstblDeleteOrder.TableNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'zstblDeleteOrder' にある列 'TableName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablezstblDeleteOrder.TableNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOrderNull() As Boolean
            Return Me.IsNull(Me.tablezstblDeleteOrder.OrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOrderNull()
            Me(Me.tablezstblDeleteOrder.OrderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTableNameNull() As Boolean
            Return Me.IsNull(Me.tablezstblDeleteOrder.TableNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTableNameNull()
            Me(Me.tablezstblDeleteOrder.TableNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class zstblPreloadFormsRow
        Inherits Global.System.Data.DataRow
        
        Private tablezstblPreloadForms As zstblPreloadFormsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablezstblPreloadForms = CType(Me.Table,zstblPreloadFormsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FormName() As String
            Get
                Try 
                    Return CType(Me(Me.tablezstblPreloadForms.FormNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'zstblPreloadForms' にある列 'FormName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablezstblPreloadForms.FormNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Password() As String
            Get
                Try 
                    Return CType(Me(Me.tablezstblPreloadForms.PasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'zstblPreloadForms' にある列 'Password' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tablezstblPreloadForms.PasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFormNameNull() As Boolean
            Return Me.IsNull(Me.tablezstblPreloadForms.FormNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFormNameNull()
            Me(Me.tablezstblPreloadForms.FormNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPasswordNull() As Boolean
            Return Me.IsNull(Me.tablezstblPreloadForms.PasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPasswordNull()
            Me(Me.tablezstblPreloadForms.PasswordColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class サービス提供事業者Row
        Inherits Global.System.Data.DataRow
        
        Private tableサービス提供事業者 As サービス提供事業者DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableサービス提供事業者 = CType(Me.Table,サービス提供事業者DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.整理番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス業者番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.居宅サービス業者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '居宅サービス業者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.居宅サービス業者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス業者事業所名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.居宅サービス業者事業所名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '居宅サービス業者事業所名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.居宅サービス業者事業所名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 郵便番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.郵便番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '郵便番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.郵便番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス業者事業所所在地() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.居宅サービス業者事業所所在地Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '居宅サービス業者事業所所在地' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.居宅サービス業者事業所所在地Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス業者事業所連絡先() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.居宅サービス業者事業所連絡先Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '居宅サービス業者事業所連絡先' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.居宅サービス業者事業所連絡先Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 割引率設定() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.割引率設定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '割引率設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.割引率設定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 基準該当事業所の介護報酬() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.基準該当事業所の介護報酬Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '基準該当事業所の介護報酬' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.基準該当事業所の介護報酬Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.居宅療養管理指導単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '居宅療養管理指導単価' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.居宅療養管理指導単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.福祉用具貸与単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '福祉用具貸与単価' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.福祉用具貸与単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.居宅介護支援単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '居宅介護支援単価' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.居宅介護支援単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.訪問看護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '訪問看護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.訪問看護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハビリ単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.訪問リハビリ単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '訪問リハビリ単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.訪問リハビリ単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.通所介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '通所介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.通所介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハビリ単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.通所リハビリ単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '通所リハビリ単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.通所リハビリ単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.短期入所生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '短期入所生活介護単価' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.短期入所生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.短期入所療養単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '短期入所療養単価' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.短期入所療養単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護福祉施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.介護福祉施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '介護福祉施設単価' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.介護福祉施設単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護保険施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.介護保険施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '介護保険施設単価' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.介護保険施設単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.介護療養施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '介護療養施設単価' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.介護療養施設単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.訪問介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '訪問介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.訪問介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.訪問入浴介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '訪問入浴介護単価' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.訪問入浴介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 痴呆対応型共同生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.痴呆対応型共同生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '痴呆対応型共同生活介護単価' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.痴呆対応型共同生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.特定施設入所者生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '特定施設入所者生活介護単価' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.特定施設入所者生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当介護支援専門員番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.担当介護支援専門員番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '担当介護支援専門員番号' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.担当介護支援専門員番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級地区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.級地区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 '級地区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.級地区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス識別() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供事業者.サービス識別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供事業者' にある列 'サービス識別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供事業者.サービス識別Column) = value
            End Set
        End Property
        
    End Class
    
End Class
