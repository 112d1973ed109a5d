Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class 様式第九Row
        Inherits Global.System.Data.DataRow
        
        Private table様式第九 As 様式第九DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者事業所番号() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.請求事業者事業所番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '請求事業者事業所番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.請求事業者事業所番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者事業所名称() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.請求事業者事業所名称Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '請求事業者事業所名称' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.請求事業者事業所名称Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者郵便番号() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.請求事業者郵便番号Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '請求事業者郵便番号' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.請求事業者郵便番号Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者所在地() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.請求事業者所在地Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '請求事業者所在地' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.請求事業者所在地Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 請求事業者連絡先() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.請求事業者連絡先Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '請求事業者連絡先' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.請求事業者連絡先Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.入所年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '入所年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.入所年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所年月日() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.退所年月日Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '退所年月日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.退所年月日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所実日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.入所実日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '入所実日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.入所実日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 外泊日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.外泊日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '外泊日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.外泊日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 主傷病() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.主傷病Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '主傷病' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.主傷病Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 入所前の状況() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.入所前の状況Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '入所前の状況' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.入所前の状況Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 退所後の状況() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.退所後の状況Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '退所後の状況' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.退所後の状況Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property サービス単位数合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.サービス単位数合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 'サービス単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.サービス単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費対象単位数合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.公費対象単位数合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '公費対象単位数合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.公費対象単位数合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急時傷病名1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急時傷病名1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急時傷病名1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急時傷病名2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急時傷病名2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急時傷病名2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時傷病名3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急時傷病名3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急時傷病名3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急時傷病名3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急治療開始年月日1() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急治療開始年月日1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急治療開始年月日1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急治療開始年月日1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急治療開始年月日2() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急治療開始年月日2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急治療開始年月日2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急治療開始年月日2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急治療開始年月日3() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急治療開始年月日3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急治療開始年月日3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急治療開始年月日3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療管理単位数計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急時治療管理単位数計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急時治療管理単位数計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急時治療管理単位数計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療管理単位数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急時治療管理単位数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急時治療管理単位数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急時治療管理単位数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 緊急時治療管理日() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.緊急時治療管理日Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '緊急時治療管理日' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.緊急時治療管理日Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property リハビリテーション() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.リハビリテーションColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 'リハビリテーション' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.リハビリテーションColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 処置() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.処置Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '処置' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.処置Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 手術() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.手術Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '手術' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.手術Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 麻酔() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.麻酔Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '麻酔' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.麻酔Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 放射線治療() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.放射線治療Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '放射線治療' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.放射線治療Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 合計() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.合計Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '合計' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.合計Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 往診日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.往診日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '往診日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.往診日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 往診医療機関名() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.往診医療機関名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '往診医療機関名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.往診医療機関名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通院日数() As Integer
            Get
                Try 
                    Return CType(Me(Me.table様式第九.通院日数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '通院日数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.通院日数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 通院医療機関名() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.通院医療機関名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '通院医療機関名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.通院医療機関名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 摘要() As String
            Get
                Try 
                    Return CType(Me(Me.table様式第九.摘要Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '摘要' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.摘要Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 保険給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第九.保険給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '保険給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.保険給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費1給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第九.公費1給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '公費1給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.公費1給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費2給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第九.公費2給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '公費2給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.公費2給付率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property 公費3給付率() As Single
            Get
                Try 
                    Return CType(Me(Me.table様式第九.公費3給付率Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル '様式第九' にある列 '公費3給付率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.table様式第九.公費3給付率Column) = value
            End Set
        End Property
        
    End Class
    
End Class
