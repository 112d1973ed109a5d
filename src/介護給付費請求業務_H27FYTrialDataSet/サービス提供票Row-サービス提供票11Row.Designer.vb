Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class サービス提供票Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is区分超過合計Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.区分超過合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set区分超過合計Null()
            Me(Me.tableサービス提供票.区分超過合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is区分限度内合計Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.区分限度内合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set区分限度内合計Null()
            Me(Me.tableサービス提供票.区分限度内合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is費用総額合計Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.費用総額合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set費用総額合計Null()
            Me(Me.tableサービス提供票.費用総額合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険給付額合計Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.保険給付額合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険給付額合計Null()
            Me(Me.tableサービス提供票.保険給付額合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is利用者負担保険対象合計Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.利用者負担保険対象合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set利用者負担保険対象合計Null()
            Me(Me.tableサービス提供票.利用者負担保険対象合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is利用者負担全額負担合計Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.利用者負担全額負担合計Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set利用者負担全額負担合計Null()
            Me(Me.tableサービス提供票.利用者負担全額負担合計Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費タイトル1Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.公費タイトル1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費タイトル1Null()
            Me(Me.tableサービス提供票.公費タイトル1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費タイトル2Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.公費タイトル2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費タイトル2Null()
            Me(Me.tableサービス提供票.公費タイトル2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費額Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.公費額Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費額Null()
            Me(Me.tableサービス提供票.公費額Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is軽減率Null() As Boolean
            Return Me.IsNull(Me.tableサービス提供票.軽減率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set軽減率Null()
            Me(Me.tableサービス提供票.軽減率Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class サービス提供票11Row
        Inherits Global.System.Data.DataRow
        
        Private tableサービス提供票11 As サービス提供票11DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableサービス提供票11 = CType(Me.Table,サービス提供票11DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 整理番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.整理番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '整理番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.整理番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.認定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '認定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.認定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 実施年月() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.実施年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '実施年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.実施年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険者番号() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.保険者番号Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.保険者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '保険者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.保険者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費負担者番号1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.公費負担者番号1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '公費負担者番号1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.公費負担者番号1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費負担者番号2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.公費負担者番号2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '公費負担者番号2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.公費負担者番号2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property フリガナ() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.フリガナColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 'フリガナ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.フリガナColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者氏名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.被保険者氏名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '被保険者氏名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.被保険者氏名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.生年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '生年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.生年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 性別() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.性別Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '性別' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.性別Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 要介護状態区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.要介護状態区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '要介護状態区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.要介護状態区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 変更後要介護状態区分() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.変更後要介護状態区分Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '変更後要介護状態区分' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.変更後要介護状態区分Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 変更日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.変更日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '変更日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.変更日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅介護支援事業者事業所名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.居宅介護支援事業者事業所名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '居宅介護支援事業者事業所名' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.居宅介護支援事業者事業所名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 担当者名() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.担当者名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '担当者名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.担当者名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 作成年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.作成年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '作成年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.作成年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 届出年月日() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.届出年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '届出年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.届出年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 区分支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.区分支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '区分支給限度基準額' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.区分支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額適用期間開始() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.限度額適用期間開始Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '限度額適用期間開始' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.限度額適用期間開始Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 限度額適用期間終了() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.限度額適用期間終了Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '限度額適用期間終了' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.限度額適用期間終了Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 前月までの短期入所利用日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.前月までの短期入所利用日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '前月までの短期入所利用日数' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.前月までの短期入所利用日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 割引率() As String
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.割引率Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '割引率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.割引率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 割引適用後単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.割引適用後単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '割引適用後単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.割引適用後単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.給付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問介護種類支給限度基準額' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問介護種類支給限度基準額Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 訪問入浴介護種類支給限度基準額() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableサービス提供票11.訪問入浴介護種類支給限度基準額Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'サービス提供票11' にある列 '訪問入浴介護種類支給限度基準額' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableサービス提供票11.訪問入浴介護種類支給限度基準額Column) = value
            End Set
        End Property
        
    End Class
    
End Class
