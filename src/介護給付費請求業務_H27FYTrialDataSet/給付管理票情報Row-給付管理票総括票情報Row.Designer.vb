Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 給付管理票情報Row
        Inherits Global.System.Data.DataRow
        
        Private table給付管理票情報 As 給付管理票情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set担当介護支援専門員番号Null()
            Me(Me.table給付管理票情報.担当介護支援専門員番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is委託先の居宅介護支援事業所番号Null() As Boolean
            Return Me.IsNull(Me.table給付管理票情報.委託先の居宅介護支援事業所番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set委託先の居宅介護支援事業所番号Null()
            Me(Me.table給付管理票情報.委託先の居宅介護支援事業所番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is委託先の担当介護支援専門員番号Null() As Boolean
            Return Me.IsNull(Me.table給付管理票情報.委託先の担当介護支援専門員番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set委託先の担当介護支援専門員番号Null()
            Me(Me.table給付管理票情報.委託先の担当介護支援専門員番号Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 給付管理票総括票情報Row
        Inherits Global.System.Data.DataRow
        
        Private table給付管理票総括票情報 As 給付管理票総括票情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table給付管理票総括票情報 = CType(Me.Table,給付管理票総括票情報DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '交換情報識別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.交換情報識別番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 提出年月() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.提出年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '提出年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.提出年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 提出年月保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.提出年月保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '提出年月保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.提出年月保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.居宅介護支援事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '居宅介護支援事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.居宅介護支援事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画作成区分コード() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.居宅サービス計画作成区分コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '居宅サービス計画作成区分コード' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.居宅サービス計画作成区分コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _他県分訪問通所サービス_居宅サービス給付管理票新規件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票新規件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '他県分訪問通所サービス・居宅サービス給付管"& _ 
                            "理票新規件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票新規件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _他県分訪問通所サービス_居宅サービス給付管理票修正件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票修正件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '他県分訪問通所サービス・居宅サービス給付管"& _ 
                            "理票修正件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票修正件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _他県分訪問通所サービス_居宅サービス給付管理票取消件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票取消件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '他県分訪問通所サービス・居宅サービス給付管"& _ 
                            "理票取消件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票取消件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 他県分短期入所サービス給付管理票新規件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票新規件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '他県分短期入所サービス給付管理票新規件数"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票新規件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 他県分短期入所サービス給付管理票修正件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票修正件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '他県分短期入所サービス給付管理票修正件数"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票修正件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 他県分短期入所サービス給付管理票取消件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票取消件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '他県分短期入所サービス給付管理票取消件数"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票取消件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _自県分訪問通所サービス_居宅サービス給付管理票新規件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票新規件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '自県分訪問通所サービス・居宅サービス給付"& _ 
                            "管理票新規件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票新規件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _自県分訪問通所サービス_居宅サービス給付管理票修正件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票修正件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '自県分訪問通所サービス・居宅サービス給付"& _ 
                            "管理票修正件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票修正件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _自県分訪問通所サービス_居宅サービス給付管理票取消件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票取消件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '自県分訪問通所サービス・居宅サービス給付"& _ 
                            "管理票取消件数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票取消件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 自県分短期入所サービス給付管理票新規件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.自県分短期入所サービス給付管理票新規件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '自県分短期入所サービス給付管理票新規件数"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.自県分短期入所サービス給付管理票新規件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 自県分短期入所サービス給付管理票修正件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.自県分短期入所サービス給付管理票修正件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '自県分短期入所サービス給付管理票修正件数"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.自県分短期入所サービス給付管理票修正件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 自県分短期入所サービス給付管理票取消件数() As String
            Get
                Try 
                    Return CType(Me(Me.table給付管理票総括票情報.自県分短期入所サービス給付管理票取消件数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '給付管理票総括票情報' にある列 '自県分短期入所サービス給付管理票取消件数"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table給付管理票総括票情報.自県分短期入所サービス給付管理票取消件数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is交換情報識別番号Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.交換情報識別番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set交換情報識別番号Null()
            Me(Me.table給付管理票総括票情報.交換情報識別番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is提出年月Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.提出年月Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set提出年月Null()
            Me(Me.table給付管理票総括票情報.提出年月Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is提出年月保険者番号Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.提出年月保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set提出年月保険者番号Null()
            Me(Me.table給付管理票総括票情報.提出年月保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅介護支援事業所番号Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.居宅介護支援事業所番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅介護支援事業所番号Null()
            Me(Me.table給付管理票総括票情報.居宅介護支援事業所番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅サービス計画作成区分コードNull() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.居宅サービス計画作成区分コードColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅サービス計画作成区分コードNull()
            Me(Me.table給付管理票総括票情報.居宅サービス計画作成区分コードColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_他県分訪問通所サービス_居宅サービス給付管理票新規件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票新規件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_他県分訪問通所サービス_居宅サービス給付管理票新規件数Null()
            Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票新規件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_他県分訪問通所サービス_居宅サービス給付管理票修正件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票修正件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_他県分訪問通所サービス_居宅サービス給付管理票修正件数Null()
            Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票修正件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_他県分訪問通所サービス_居宅サービス給付管理票取消件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票取消件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_他県分訪問通所サービス_居宅サービス給付管理票取消件数Null()
            Me(Me.table給付管理票総括票情報._他県分訪問通所サービス_居宅サービス給付管理票取消件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is他県分短期入所サービス給付管理票新規件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票新規件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set他県分短期入所サービス給付管理票新規件数Null()
            Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票新規件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is他県分短期入所サービス給付管理票修正件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票修正件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set他県分短期入所サービス給付管理票修正件数Null()
            Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票修正件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is他県分短期入所サービス給付管理票取消件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票取消件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set他県分短期入所サービス給付管理票取消件数Null()
            Me(Me.table給付管理票総括票情報.他県分短期入所サービス給付管理票取消件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_自県分訪問通所サービス_居宅サービス給付管理票新規件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票新規件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_自県分訪問通所サービス_居宅サービス給付管理票新規件数Null()
            Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票新規件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_自県分訪問通所サービス_居宅サービス給付管理票修正件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票修正件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_自県分訪問通所サービス_居宅サービス給付管理票修正件数Null()
            Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票修正件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is_自県分訪問通所サービス_居宅サービス給付管理票取消件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票取消件数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set_自県分訪問通所サービス_居宅サービス給付管理票取消件数Null()
            Me(Me.table給付管理票総括票情報._自県分訪問通所サービス_居宅サービス給付管理票取消件数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is自県分短期入所サービス給付管理票新規件数Null() As Boolean
            Return Me.IsNull(Me.table給付管理票総括票情報.自県分短期入所サービス給付管理票新規件数Column)
        End Function
        
    End Class
    
End Class
