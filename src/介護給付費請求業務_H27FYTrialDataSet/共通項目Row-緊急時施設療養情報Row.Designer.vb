Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 共通項目Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is日付Null() As Boolean
            Return Me.IsNull(Me.table共通項目.日付Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set日付Null()
            Me(Me.table共通項目.日付Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費日数の割合1Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費日数の割合1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費日数の割合1Null()
            Me(Me.table共通項目.公費日数の割合1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費日数の割合2Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費日数の割合2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費日数の割合2Null()
            Me(Me.table共通項目.公費日数の割合2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費日数の割合3Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費日数の割合3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費日数の割合3Null()
            Me(Me.table共通項目.公費日数の割合3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護の種類Null() As Boolean
            Return Me.IsNull(Me.table共通項目.介護の種類Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set介護の種類Null()
            Me(Me.table共通項目.介護の種類Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is表示Null() As Boolean
            Return Me.IsNull(Me.table共通項目.表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set表示Null()
            Me(Me.table共通項目.表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is認定Null() As Boolean
            Return Me.IsNull(Me.table共通項目.認定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set認定Null()
            Me(Me.table共通項目.認定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is変更後認定Null() As Boolean
            Return Me.IsNull(Me.table共通項目.変更後認定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set変更後認定Null()
            Me(Me.table共通項目.変更後認定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is給付Null() As Boolean
            Return Me.IsNull(Me.table共通項目.給付Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set給付Null()
            Me(Me.table共通項目.給付Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is軽減率Null() As Boolean
            Return Me.IsNull(Me.table共通項目.軽減率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set軽減率Null()
            Me(Me.table共通項目.軽減率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is利用者負担段階Null() As Boolean
            Return Me.IsNull(Me.table共通項目.利用者負担段階Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set利用者負担段階Null()
            Me(Me.table共通項目.利用者負担段階Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 緊急時施設療養情報Row
        Inherits Global.System.Data.DataRow
        
        Private table緊急時施設療養情報 As 緊急時施設療養情報DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.table緊急時施設療養情報 = CType(Me.Table,緊急時施設療養情報DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 交換情報識別番号() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.交換情報識別番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '交換情報識別番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.交換情報識別番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property レコード種別コード() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.レコード種別コードColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 'レコード種別コード' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.レコード種別コードColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス提供年月() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.サービス提供年月Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 'サービス提供年月' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.サービス提供年月Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 証記載保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.証記載保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '証記載保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.証記載保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 被保険者番号() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.被保険者番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '被保険者番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.被保険者番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時施設療養情報レコード順次番号() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時施設療養情報レコード順次番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時施設療養情報レコード順次番号' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時施設療養情報レコード順次番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名1() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時傷病名1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時傷病名1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時傷病名1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名2() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時傷病名2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時傷病名2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時傷病名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名3() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時傷病名3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時傷病名3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時傷病名3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療開始年月日1() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時治療開始年月日1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時治療開始年月日1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時治療開始年月日1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療開始年月日2() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時治療開始年月日2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時治療開始年月日2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時治療開始年月日2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療開始年月日3() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時治療開始年月日3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時治療開始年月日3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時治療開始年月日3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 往診日数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.往診日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '往診日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.往診日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 往診医療機関名() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.往診医療機関名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '往診医療機関名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.往診医療機関名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通院日数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.通院日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '通院日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.通院日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通院医療機関名() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.通院医療機関名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '通院医療機関名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.通院医療機関名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療管理単位数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時治療管理単位数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時治療管理単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時治療管理単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療管理日数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時治療管理日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時治療管理日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時治療管理日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療管理小計() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.緊急時治療管理小計Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '緊急時治療管理小計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.緊急時治療管理小計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property リハビリテーション点数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.リハビリテーション点数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 'リハビリテーション点数' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.リハビリテーション点数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 処置点数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.処置点数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '処置点数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.処置点数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 手術点数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.手術点数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '手術点数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.手術点数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 麻酔点数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.麻酔点数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '麻酔点数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.麻酔点数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 放射線治療点数() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.放射線治療点数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '放射線治療点数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.放射線治療点数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要1() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要2() As String
            Get
                Try 
                    Return CType(Me(Me.table緊急時施設療養情報.摘要2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '緊急時施設療養情報' にある列 '摘要2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table緊急時施設療養情報.摘要2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
