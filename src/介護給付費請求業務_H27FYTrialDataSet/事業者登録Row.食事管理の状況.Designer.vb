Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 事業者登録Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 食事管理の状況() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.食事管理の状況Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '食事管理の状況' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.食事管理の状況Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 特別食の提供の有無() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.特別食の提供の有無Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '特別食の提供の有無' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.特別食の提供の有無Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 生活保護法による指定() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.生活保護法による指定Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '生活保護法による指定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.生活保護法による指定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property リハビリ提供体制() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.リハビリ提供体制Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 'リハビリ提供体制' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.リハビリ提供体制Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 個別リハビリ提供体制指導管理() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.個別リハビリ提供体制指導管理Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '個別リハビリ提供体制指導管理' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.個別リハビリ提供体制指導管理Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 別リハビリ提供体制理学療法Ⅰ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.別リハビリ提供体制理学療法ⅠColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '別リハビリ提供体制理学療法Ⅰ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.別リハビリ提供体制理学療法ⅠColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 別リハビリ提供体制理学療法Ⅱ() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.別リハビリ提供体制理学療法ⅡColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '別リハビリ提供体制理学療法Ⅱ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.別リハビリ提供体制理学療法ⅡColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 個別リハビリ提供体制作業療法() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.個別リハビリ提供体制作業療法Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '個別リハビリ提供体制作業療法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.個別リハビリ提供体制作業療法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 個別リハビリ提供体制言語聴覚療法() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.個別リハビリ提供体制言語聴覚療法Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '個別リハビリ提供体制言語聴覚療法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.個別リハビリ提供体制言語聴覚療法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 別リハビリ提供体制その他() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.別リハビリ提供体制その他Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '別リハビリ提供体制その他' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.別リハビリ提供体制その他Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 準省令附則() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.準省令附則Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '準省令附則' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.準省令附則Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 平成10年省令() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.平成10年省令Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '平成10年省令' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.平成10年省令Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 医師の欠員による減算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.医師の欠員による減算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '医師の欠員による減算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.医師の欠員による減算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 看護職員の欠員による減算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.看護職員の欠員による減算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '看護職員の欠員による減算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.看護職員の欠員による減算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 理学療法士の欠員による減算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.理学療法士の欠員による減算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '理学療法士の欠員による減算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.理学療法士の欠員による減算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 作業療法士の欠員による減算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.作業療法士の欠員による減算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '作業療法士の欠員による減算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.作業療法士の欠員による減算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護職員の欠員による減算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護職員の欠員による減算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護職員の欠員による減算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護職員の欠員による減算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護支援専門員の欠員による減算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護支援専門員の欠員による減算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護支援専門員の欠員による減算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護支援専門員の欠員による減算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 介護従業者の欠員による減算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.介護従業者の欠員による減算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '介護従業者の欠員による減算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.介護従業者の欠員による減算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 言語聴覚士の欠員による減算() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.言語聴覚士の欠員による減算Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '言語聴覚士の欠員による減算' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.言語聴覚士の欠員による減算Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 看護職員等勤務条件基準() As Integer
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.看護職員等勤務条件基準Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 '看護職員等勤務条件基準' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.看護職員等勤務条件基準Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property メールアドレス() As String
            Get
                Try 
                    Return CType(Me(Me.table事業者登録.メールアドレスColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '事業者登録' にある列 'メールアドレス' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table事業者登録.メールアドレスColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is整理番号Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.整理番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set整理番号Null()
            Me(Me.table事業者登録.整理番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅サービス事業者Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.居宅サービス事業者Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅サービス事業者Null()
            Me(Me.table事業者登録.居宅サービス事業者Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is居宅サービス事業所番号Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.居宅サービス事業所番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set居宅サービス事業所番号Null()
            Me(Me.table事業者登録.居宅サービス事業所番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is代表者名Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.代表者名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set代表者名Null()
            Me(Me.table事業者登録.代表者名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is郵便番号Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.郵便番号Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set郵便番号Null()
            Me(Me.table事業者登録.郵便番号Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is所在地Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.所在地Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set所在地Null()
            Me(Me.table事業者登録.所在地Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is連絡先Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.連絡先Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set連絡先Null()
            Me(Me.table事業者登録.連絡先Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFAXNull() As Boolean
            Return Me.IsNull(Me.table事業者登録.FAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFAXNull()
            Me(Me.table事業者登録.FAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is級地区分Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.級地区分Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set級地区分Null()
            Me(Me.table事業者登録.級地区分Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isサービス識別Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.サービス識別Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setサービス識別Null()
            Me(Me.table事業者登録.サービス識別Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is法人等種別Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.法人等種別Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set法人等種別Null()
            Me(Me.table事業者登録.法人等種別Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問介護割引率Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.訪問介護割引率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問介護割引率Null()
            Me(Me.table事業者登録.訪問介護割引率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is訪問入浴割引率Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.訪問入浴割引率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set訪問入浴割引率Null()
            Me(Me.table事業者登録.訪問入浴割引率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is通所介護割引率Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.通所介護割引率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set通所介護割引率Null()
            Me(Me.table事業者登録.通所介護割引率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is短期入所生活割引率Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.短期入所生活割引率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set短期入所生活割引率Null()
            Me(Me.table事業者登録.短期入所生活割引率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is痴呆対応型割引率Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.痴呆対応型割引率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set痴呆対応型割引率Null()
            Me(Me.table事業者登録.痴呆対応型割引率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is特定施設割引率Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.特定施設割引率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Set特定施設割引率Null()
            Me(Me.table事業者登録.特定施設割引率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Is介護老人福祉施設割引率Null() As Boolean
            Return Me.IsNull(Me.table事業者登録.介護老人福祉施設割引率Column)
        End Function
        
    End Class
    
End Class
