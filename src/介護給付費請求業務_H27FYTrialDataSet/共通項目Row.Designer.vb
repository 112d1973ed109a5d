Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 共通項目Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 居宅サービス計画() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通項目.居宅サービス計画Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '居宅サービス計画' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.居宅サービス計画Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受給開始日() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.受給開始日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '受給開始日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.受給開始日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 受給中止日() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.受給中止日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '受給中止日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.受給中止日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 非該当() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.非該当Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '非該当' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.非該当Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護保険施設() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.介護保険施設Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '介護保険施設' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.介護保険施設Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 医療機関入院() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.医療機関入院Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '医療機関入院' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.医療機関入院Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 死亡() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.死亡Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '死亡' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.死亡Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property その他() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.その他Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 'その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人福祉施設入所() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.介護老人福祉施設入所Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '介護老人福祉施設入所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.介護老人福祉施設入所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護老人保健施設入所() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.介護老人保健施設入所Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '介護老人保健施設入所' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.介護老人保健施設入所Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護療養型医療施設入院() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.介護療養型医療施設入院Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '介護療養型医療施設入院' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.介護療養型医療施設入院Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.入所年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '入所年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.入所年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.退所年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '退所年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.退所年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 外泊日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通項目.外泊日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '外泊日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.外泊日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 主傷病() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.主傷病Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '主傷病' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.主傷病Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所前の状況() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通項目.入所前の状況Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '入所前の状況' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.入所前の状況Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所後の状況() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通項目.退所後の状況Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '退所後の状況' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.退所後の状況Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table共通項目.保険給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '保険給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.保険給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通項目.公費給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '公費給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.公費給付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 低所得者対策有() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.低所得者対策有Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '低所得者対策有' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.低所得者対策有Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 低所得者対策無() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.低所得者対策無Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '低所得者対策無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.低所得者対策無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 前月までの短期入所利用日数() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.前月までの短期入所利用日数Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '前月までの短期入所利用日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.前月までの短期入所利用日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 日付() As Date
            Get
                Try 
                    Return CType(Me(Me.table共通項目.日付Column),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '日付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.日付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数の割合1() As Single
            Get
                Try 
                    Return CType(Me(Me.table共通項目.公費日数の割合1Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '公費日数の割合1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.公費日数の割合1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数の割合2() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通項目.公費日数の割合2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '公費日数の割合2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.公費日数の割合2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費日数の割合3() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通項目.公費日数の割合3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '公費日数の割合3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.公費日数の割合3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護の種類() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.介護の種類Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '介護の種類' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.介護の種類Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.table共通項目.表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 認定() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.認定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '認定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.認定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 変更後認定() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.変更後認定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '変更後認定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.変更後認定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 給付() As Integer
            Get
                Try 
                    Return CType(Me(Me.table共通項目.給付Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '給付' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.給付Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 軽減率() As Single
            Get
                Try 
                    Return CType(Me(Me.table共通項目.軽減率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '軽減率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.軽減率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 利用者負担段階() As String
            Get
                Try 
                    Return CType(Me(Me.table共通項目.利用者負担段階Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '共通項目' にある列 '利用者負担段階' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table共通項目.利用者負担段階Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費負担者番号1Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費負担者番号1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費負担者番号1Null()
            Me(Me.table共通項目.公費負担者番号1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費負担者番号2Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費負担者番号2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費負担者番号2Null()
            Me(Me.table共通項目.公費負担者番号2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費負担者番号3Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費負担者番号3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費負担者番号3Null()
            Me(Me.table共通項目.公費負担者番号3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費受給者番号1Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費受給者番号1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費受給者番号1Null()
            Me(Me.table共通項目.公費受給者番号1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費受給者番号2Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費受給者番号2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費受給者番号2Null()
            Me(Me.table共通項目.公費受給者番号2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is公費受給者番号3Null() As Boolean
            Return Me.IsNull(Me.table共通項目.公費受給者番号3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set公費受給者番号3Null()
            Me(Me.table共通項目.公費受給者番号3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is保険者番号Null() As Boolean
            Return Me.IsNull(Me.table共通項目.保険者番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set保険者番号Null()
            Me(Me.table共通項目.保険者番号Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
