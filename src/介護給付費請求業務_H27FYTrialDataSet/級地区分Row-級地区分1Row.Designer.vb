Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 級地区分Row
        Inherits Global.System.Data.DataRow
        
        Private table級地区分 As 級地区分DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set甲地Null()
            Me(Me.table級地区分.甲地Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is乙地Null() As Boolean
            Return Me.IsNull(Me.table級地区分.乙地Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set乙地Null()
            Me(Me.table級地区分.乙地Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isその他Null() As Boolean
            Return Me.IsNull(Me.table級地区分.その他Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setその他Null()
            Me(Me.table級地区分.その他Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス種類コードNull() As Boolean
            Return Me.IsNull(Me.table級地区分.サービス種類コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス種類コードNull()
            Me(Me.table級地区分.サービス種類コードColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 級地区分1Row
        Inherits Global.System.Data.DataRow
        
        Private table級地区分1 As 級地区分1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table級地区分1 = CType(Me.Table,級地区分1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 級地区分() As String
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.級地区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '級地区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.級地区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅療養管理指導単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.居宅療養管理指導単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '居宅療養管理指導単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.居宅療養管理指導単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 福祉用具貸与単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.福祉用具貸与単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '福祉用具貸与単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.福祉用具貸与単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.居宅介護支援単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '居宅介護支援単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.居宅介護支援単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問看護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.訪問看護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '訪問看護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.訪問看護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問リハビリ単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.訪問リハビリ単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '訪問リハビリ単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.訪問リハビリ単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.通所介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '通所介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.通所介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通所リハビリ単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.通所リハビリ単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '通所リハビリ単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.通所リハビリ単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.短期入所生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '短期入所生活介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.短期入所生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 短期入所療養単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.短期入所療養単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '短期入所療養単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.短期入所療養単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護福祉施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護福祉施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護福祉施設単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護福祉施設単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護保険施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護保険施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護保険施設単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護保険施設単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養施設単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護療養施設単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護療養施設単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護療養施設単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.訪問介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '訪問介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.訪問介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.訪問入浴介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '訪問入浴介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.訪問入浴介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認知症対応型共同生活介護_短期利用以外_単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.認知症対応型共同生活介護_短期利用以外_単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '認知症対応型共同生活介護_短期利用以外_単価' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.認知症対応型共同生活介護_短期利用以外_単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防特定施設入所者生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防特定施設入所者生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防特定施設入所者生活介護単価' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防特定施設入所者生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防訪問介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防訪問介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防訪問介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問入浴介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防訪問入浴介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防訪問入浴介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防訪問入浴介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問看護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防訪問看護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防訪問看護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防訪問看護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防訪問リハビリテーション単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防訪問リハビリテーション単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防訪問リハビリテーション単価' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防訪問リハビリテーション単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防通所介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防通所介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防通所介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防通所介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防通所リハビリテーション単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防通所リハビリテーション単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防通所リハビリテーション単価' の値は DBNul"& _ 
                            "l です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防通所リハビリテーション単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防福祉用具貸与単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防福祉用具貸与単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防福祉用具貸与単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防福祉用具貸与単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防短期入所生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防短期入所生活介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防短期入所生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護_保健施設_単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防短期入所療養介護_保健施設_単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防短期入所療養介護_保健施設_単価' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防短期入所療養介護_保健施設_単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防短期入所療養介護_病院_単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防短期入所療養介護_病院_単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防短期入所療養介護_病院_単価' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防短期入所療養介護_病院_単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防居宅療養管理指導単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防居宅療養管理指導単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防居宅療養管理指導単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防居宅療養管理指導単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防認知症対応型共同生活介護_短期利用以外_単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防認知症対応型共同生活介護_短期利用以外_単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防認知症対応型共同生活介護_短期利用以外_単"& _ 
                            "価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防認知症対応型共同生活介護_短期利用以外_単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特定施設入所者生活介護単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.特定施設入所者生活介護単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '特定施設入所者生活介護単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.特定施設入所者生活介護単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防支援単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防支援単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防支援単価' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防支援単価Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護予防認知症対応型共同生活介護_短期利用_単価() As Decimal
            Get
                Try 
                    Return CType(Me(Me.table級地区分1.介護予防認知症対応型共同生活介護_短期利用_単価Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '級地区分1' にある列 '介護予防認知症対応型共同生活介護_短期利用_単価' "& _ 
                            "の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table級地区分1.介護予防認知症対応型共同生活介護_短期利用_単価Column) = value
            End Set
        End Property
        
    End Class
    
End Class
