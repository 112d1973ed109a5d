Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 様式第六DataTable
        Inherits Global.System.Data.TypedTableBase(Of 様式第六Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 外部利用型上限管理対象単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column外部利用型上限管理対象単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数保険分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付単位数保険分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付単位数公費分Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付単位数公費分
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 計画単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column計画単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 限度額管理対象外単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column限度額管理対象外単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 給付Column() As Global.System.Data.DataColumn
            Get
                Return Me.column給付
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 枚中Column() As Global.System.Data.DataColumn
            Get
                Return Me.column枚中
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 枚目Column() As Global.System.Data.DataColumn
            Get
                Return Me.column枚目
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 様式第六Row
            Get
                Return CType(Me.Rows(index),様式第六Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第六RowChanging As 様式第六RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第六RowChanged As 様式第六RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第六RowDeleting As 様式第六RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 様式第六RowDeleted As 様式第六RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add様式第六Row(ByVal row As 様式第六Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add様式第六Row( _
                    ByVal 整理番号 As Integer,  _
                    ByVal 公費1負担者番号 As Integer,  _
                    ByVal 公費1受給者番号 As Integer,  _
                    ByVal 公費2負担者番号 As Integer,  _
                    ByVal 公費2受給者番号 As Integer,  _
                    ByVal 公費3負担者番号 As Integer,  _
                    ByVal 公費3受給者番号 As Integer,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal フリガナ As String,  _
                    ByVal 氏名 As String,  _
                    ByVal 生年月日 As String,  _
                    ByVal 性別 As String,  _
                    ByVal 要介護状態区分 As String,  _
                    ByVal 認定有効期間開始 As String,  _
                    ByVal 認定有効期間終了 As String,  _
                    ByVal 実施年月 As String,  _
                    ByVal 保険者番号 As Integer,  _
                    ByVal 請求事業者事業所番号 As String,  _
                    ByVal 請求事業者事業所名称 As String,  _
                    ByVal 請求事業者郵便番号 As String,  _
                    ByVal 請求事業者所在地 As String,  _
                    ByVal 請求事業者連絡先 As String,  _
                    ByVal 居宅サービス計画 As String,  _
                    ByVal 居宅サービス計画事業所番号 As String,  _
                    ByVal 居宅サービス計画事業所名称 As String,  _
                    ByVal 入所年月日 As String,  _
                    ByVal 退所年月日 As String,  _
                    ByVal 入所実日数 As Integer,  _
                    ByVal 外泊日数 As Integer,  _
                    ByVal 退所後の状況 As String,  _
                    ByVal サービス単位数合計 As Integer,  _
                    ByVal 公費対象単位数合計 As Integer,  _
                    ByVal 保険給付率 As Single,  _
                    ByVal 公費1給付率 As Single,  _
                    ByVal 公費2給付率 As Single,  _
                    ByVal 公費3給付率 As Single,  _
                    ByVal 単位数合計保険分 As Double,  _
                    ByVal 単位数単価保険分 As Single,  _
                    ByVal 請求額保険分 As Integer,  _
                    ByVal 利用者負担額保険分 As Integer,  _
                    ByVal 単位数合計公費1分 As Single,  _
                    ByVal 単位数合計公費2分 As Single,  _
                    ByVal 単位数合計公費3分 As Single,  _
                    ByVal 単位数単価公費分 As Single,  _
                    ByVal 請求額公費1分 As Integer,  _
                    ByVal 請求額公費2分 As Integer,  _
                    ByVal 請求額公費3分 As Integer,  _
                    ByVal 利用者負担額公費1分 As Integer,  _
                    ByVal 利用者負担額公費2分 As Integer,  _
                    ByVal 利用者負担額公費3分 As Integer,  _
                    ByVal 外部利用型給付上限単位数 As Integer,  _
                    ByVal 外部利用型上限管理対象単位数 As Integer,  _
                    ByVal 給付単位数保険分 As Integer,  _
                    ByVal 給付単位数公費分 As Integer,  _
                    ByVal 計画単位数 As Integer,  _
                    ByVal 限度額管理対象単位数 As Integer,  _
                    ByVal 限度額管理対象外単位数 As Integer,  _
                    ByVal 給付 As Integer,  _
                    ByVal 枚中 As Integer,  _
                    ByVal 枚目 As Integer) As 様式第六Row
            Dim row様式第六Row As 様式第六Row = CType(Me.NewRow,様式第六Row)
            Dim columnValuesArray() As Object = New Object() {整理番号, 公費1負担者番号, 公費1受給者番号, 公費2負担者番号, 公費2受給者番号, 公費3負担者番号, 公費3受給者番号, 被保険者番号, フリガナ, 氏名, 生年月日, 性別, 要介護状態区分, 認定有効期間開始, 認定有効期間終了, 実施年月, 保険者番号, 請求事業者事業所番号, 請求事業者事業所名称, 請求事業者郵便番号, 請求事業者所在地, 請求事業者連絡先, 居宅サービス計画, 居宅サービス計画事業所番号, 居宅サービス計画事業所名称, 入所年月日, 退所年月日, 入所実日数, 外泊日数, 退所後の状況, サービス単位数合計, 公費対象単位数合計, 保険給付率, 公費1給付率, 公費2給付率, 公費3給付率, 単位数合計保険分, 単位数単価保険分, 請求額保険分, 利用者負担額保険分, 単位数合計公費1分, 単位数合計公費2分, 単位数合計公費3分, 単位数単価公費分, 請求額公費1分, 請求額公費2分, 請求額公費3分, 利用者負担額公費1分, 利用者負担額公費2分, 利用者負担額公費3分, 外部利用型給付上限単位数, 外部利用型上限管理対象単位数, 給付単位数保険分, 給付単位数公費分, 計画単位数, 限度額管理対象単位数, 限度額管理対象外単位数, 給付, 枚中, 枚目}
            row様式第六Row.ItemArray = columnValuesArray
            Me.Rows.Add(row様式第六Row)
            Return row様式第六Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 様式第六DataTable = CType(MyBase.Clone,様式第六DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 様式第六DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column整理番号 = MyBase.Columns("整理番号")
            Me.column公費1負担者番号 = MyBase.Columns("公費1負担者番号")
            Me.column公費1受給者番号 = MyBase.Columns("公費1受給者番号")
            Me.column公費2負担者番号 = MyBase.Columns("公費2負担者番号")
            Me.column公費2受給者番号 = MyBase.Columns("公費2受給者番号")
            Me.column公費3負担者番号 = MyBase.Columns("公費3負担者番号")
            Me.column公費3受給者番号 = MyBase.Columns("公費3受給者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.columnフリガナ = MyBase.Columns("フリガナ")
            Me.column氏名 = MyBase.Columns("氏名")
            Me.column生年月日 = MyBase.Columns("生年月日")
            Me.column性別 = MyBase.Columns("性別")
            Me.column要介護状態区分 = MyBase.Columns("要介護状態区分")
            Me.column認定有効期間開始 = MyBase.Columns("認定有効期間開始")
            Me.column認定有効期間終了 = MyBase.Columns("認定有効期間終了")
            Me.column実施年月 = MyBase.Columns("実施年月")
            Me.column保険者番号 = MyBase.Columns("保険者番号")
            Me.column請求事業者事業所番号 = MyBase.Columns("請求事業者事業所番号")
            Me.column請求事業者事業所名称 = MyBase.Columns("請求事業者事業所名称")
            Me.column請求事業者郵便番号 = MyBase.Columns("請求事業者郵便番号")
            Me.column請求事業者所在地 = MyBase.Columns("請求事業者所在地")
            Me.column請求事業者連絡先 = MyBase.Columns("請求事業者連絡先")
            Me.column居宅サービス計画 = MyBase.Columns("居宅サービス計画")
            Me.column居宅サービス計画事業所番号 = MyBase.Columns("居宅サービス計画事業所番号")
            Me.column居宅サービス計画事業所名称 = MyBase.Columns("居宅サービス計画事業所名称")
            Me.column入所年月日 = MyBase.Columns("入所年月日")
            Me.column退所年月日 = MyBase.Columns("退所年月日")
            Me.column入所実日数 = MyBase.Columns("入所実日数")
            Me.column外泊日数 = MyBase.Columns("外泊日数")
            Me.column退所後の状況 = MyBase.Columns("退所後の状況")
            Me.columnサービス単位数合計 = MyBase.Columns("サービス単位数合計")
            Me.column公費対象単位数合計 = MyBase.Columns("公費対象単位数合計")
            Me.column保険給付率 = MyBase.Columns("保険給付率")
            Me.column公費1給付率 = MyBase.Columns("公費1給付率")
            Me.column公費2給付率 = MyBase.Columns("公費2給付率")
            Me.column公費3給付率 = MyBase.Columns("公費3給付率")
            Me.column単位数合計保険分 = MyBase.Columns("単位数合計保険分")
            Me.column単位数単価保険分 = MyBase.Columns("単位数単価保険分")
            Me.column請求額保険分 = MyBase.Columns("請求額保険分")
            Me.column利用者負担額保険分 = MyBase.Columns("利用者負担額保険分")
            Me.column単位数合計公費1分 = MyBase.Columns("単位数合計公費1分")
            Me.column単位数合計公費2分 = MyBase.Columns("単位数合計公費2分")
            Me.column単位数合計公費3分 = MyBase.Columns("単位数合計公費3分")
            Me.column単位数単価公費分 = MyBase.Columns("単位数単価公費分")
            Me.column請求額公費1分 = MyBase.Columns("請求額公費1分")
            Me.column請求額公費2分 = MyBase.Columns("請求額公費2分")
            Me.column請求額公費3分 = MyBase.Columns("請求額公費3分")
            Me.column利用者負担額公費1分 = MyBase.Columns("利用者負担額公費1分")
            Me.column利用者負担額公費2分 = MyBase.Columns("利用者負担額公費2分")
            Me.column利用者負担額公費3分 = MyBase.Columns("利用者負担額公費3分")
            Me.column外部利用型給付上限単位数 = MyBase.Columns("外部利用型給付上限単位数")
            Me.column外部利用型上限管理対象単位数 = MyBase.Columns("外部利用型上限管理対象単位数")
            Me.column給付単位数保険分 = MyBase.Columns("給付単位数保険分")
            Me.column給付単位数公費分 = MyBase.Columns("給付単位数公費分")
            Me.column計画単位数 = MyBase.Columns("計画単位数")
            Me.column限度額管理対象単位数 = MyBase.Columns("限度額管理対象単位数")
            Me.column限度額管理対象外単位数 = MyBase.Columns("限度額管理対象外単位数")
            Me.column給付 = MyBase.Columns("給付")
            Me.column枚中 = MyBase.Columns("枚中")
            Me.column枚目 = MyBase.Columns("枚目")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column整理番号 = New Global.System.Data.DataColumn("整理番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column整理番号)
            Me.column公費1負担者番号 = New Global.System.Data.DataColumn("公費1負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1負担者番号)
            Me.column公費1受給者番号 = New Global.System.Data.DataColumn("公費1受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1受給者番号)
            Me.column公費2負担者番号 = New Global.System.Data.DataColumn("公費2負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2負担者番号)
            Me.column公費2受給者番号 = New Global.System.Data.DataColumn("公費2受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2受給者番号)
            Me.column公費3負担者番号 = New Global.System.Data.DataColumn("公費3負担者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3負担者番号)
            Me.column公費3受給者番号 = New Global.System.Data.DataColumn("公費3受給者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3受給者番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.columnフリガナ = New Global.System.Data.DataColumn("フリガナ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnフリガナ)
            Me.column氏名 = New Global.System.Data.DataColumn("氏名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column氏名)
            Me.column生年月日 = New Global.System.Data.DataColumn("生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column生年月日)
            Me.column性別 = New Global.System.Data.DataColumn("性別", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別)
            Me.column要介護状態区分 = New Global.System.Data.DataColumn("要介護状態区分", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分)
            Me.column認定有効期間開始 = New Global.System.Data.DataColumn("認定有効期間開始", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間開始)
            Me.column認定有効期間終了 = New Global.System.Data.DataColumn("認定有効期間終了", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column認定有効期間終了)
            Me.column実施年月 = New Global.System.Data.DataColumn("実施年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column実施年月)
            Me.column保険者番号 = New Global.System.Data.DataColumn("保険者番号", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険者番号)
            Me.column請求事業者事業所番号 = New Global.System.Data.DataColumn("請求事業者事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者事業所番号)
            Me.column請求事業者事業所名称 = New Global.System.Data.DataColumn("請求事業者事業所名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者事業所名称)
            Me.column請求事業者郵便番号 = New Global.System.Data.DataColumn("請求事業者郵便番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者郵便番号)
            Me.column請求事業者所在地 = New Global.System.Data.DataColumn("請求事業者所在地", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者所在地)
            Me.column請求事業者連絡先 = New Global.System.Data.DataColumn("請求事業者連絡先", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求事業者連絡先)
            Me.column居宅サービス計画 = New Global.System.Data.DataColumn("居宅サービス計画", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画)
            Me.column居宅サービス計画事業所番号 = New Global.System.Data.DataColumn("居宅サービス計画事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画事業所番号)
            Me.column居宅サービス計画事業所名称 = New Global.System.Data.DataColumn("居宅サービス計画事業所名称", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画事業所名称)
            Me.column入所年月日 = New Global.System.Data.DataColumn("入所年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所年月日)
            Me.column退所年月日 = New Global.System.Data.DataColumn("退所年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所年月日)
            Me.column入所実日数 = New Global.System.Data.DataColumn("入所実日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入所実日数)
            Me.column外泊日数 = New Global.System.Data.DataColumn("外泊日数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外泊日数)
            Me.column退所後の状況 = New Global.System.Data.DataColumn("退所後の状況", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column退所後の状況)
            Me.columnサービス単位数合計 = New Global.System.Data.DataColumn("サービス単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位数合計)
            Me.column公費対象単位数合計 = New Global.System.Data.DataColumn("公費対象単位数合計", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費対象単位数合計)
            Me.column保険給付率 = New Global.System.Data.DataColumn("保険給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険給付率)
            Me.column公費1給付率 = New Global.System.Data.DataColumn("公費1給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1給付率)
            Me.column公費2給付率 = New Global.System.Data.DataColumn("公費2給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2給付率)
            Me.column公費3給付率 = New Global.System.Data.DataColumn("公費3給付率", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3給付率)
            Me.column単位数合計保険分 = New Global.System.Data.DataColumn("単位数合計保険分", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数合計保険分)
            Me.column単位数単価保険分 = New Global.System.Data.DataColumn("単位数単価保険分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価保険分)
            Me.column請求額保険分 = New Global.System.Data.DataColumn("請求額保険分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求額保険分)
            Me.column利用者負担額保険分 = New Global.System.Data.DataColumn("利用者負担額保険分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額保険分)
            Me.column単位数合計公費1分 = New Global.System.Data.DataColumn("単位数合計公費1分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数合計公費1分)
            Me.column単位数合計公費2分 = New Global.System.Data.DataColumn("単位数合計公費2分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数合計公費2分)
            Me.column単位数合計公費3分 = New Global.System.Data.DataColumn("単位数合計公費3分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数合計公費3分)
            Me.column単位数単価公費分 = New Global.System.Data.DataColumn("単位数単価公費分", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価公費分)
            Me.column請求額公費1分 = New Global.System.Data.DataColumn("請求額公費1分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求額公費1分)
            Me.column請求額公費2分 = New Global.System.Data.DataColumn("請求額公費2分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求額公費2分)
            Me.column請求額公費3分 = New Global.System.Data.DataColumn("請求額公費3分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求額公費3分)
            Me.column利用者負担額公費1分 = New Global.System.Data.DataColumn("利用者負担額公費1分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額公費1分)
            Me.column利用者負担額公費2分 = New Global.System.Data.DataColumn("利用者負担額公費2分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額公費2分)
            Me.column利用者負担額公費3分 = New Global.System.Data.DataColumn("利用者負担額公費3分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額公費3分)
            Me.column外部利用型給付上限単位数 = New Global.System.Data.DataColumn("外部利用型給付上限単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外部利用型給付上限単位数)
            Me.column外部利用型上限管理対象単位数 = New Global.System.Data.DataColumn("外部利用型上限管理対象単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column外部利用型上限管理対象単位数)
            Me.column給付単位数保険分 = New Global.System.Data.DataColumn("給付単位数保険分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付単位数保険分)
            Me.column給付単位数公費分 = New Global.System.Data.DataColumn("給付単位数公費分", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付単位数公費分)
            Me.column計画単位数 = New Global.System.Data.DataColumn("計画単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column計画単位数)
            Me.column限度額管理対象単位数 = New Global.System.Data.DataColumn("限度額管理対象単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象単位数)
            Me.column限度額管理対象外単位数 = New Global.System.Data.DataColumn("限度額管理対象外単位数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column限度額管理対象外単位数)
            Me.column給付 = New Global.System.Data.DataColumn("給付", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column給付)
            Me.column枚中 = New Global.System.Data.DataColumn("枚中", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column枚中)
            Me.column枚目 = New Global.System.Data.DataColumn("枚目", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column枚目)
            Me.column被保険者番号.MaxLength = 50
            Me.columnフリガナ.MaxLength = 50
            Me.column氏名.MaxLength = 50
            Me.column生年月日.MaxLength = 50
            Me.column性別.MaxLength = 50
            Me.column要介護状態区分.MaxLength = 50
            Me.column認定有効期間開始.MaxLength = 50
            Me.column認定有効期間終了.MaxLength = 50
            Me.column実施年月.MaxLength = 50
            Me.column請求事業者事業所番号.MaxLength = 50
            Me.column請求事業者事業所名称.MaxLength = 50
            Me.column請求事業者郵便番号.MaxLength = 50
            Me.column請求事業者所在地.MaxLength = 50
            Me.column請求事業者連絡先.MaxLength = 50
            Me.column居宅サービス計画.MaxLength = 50
            Me.column居宅サービス計画事業所番号.MaxLength = 50
            Me.column居宅サービス計画事業所名称.MaxLength = 50
            Me.column入所年月日.MaxLength = 50
            Me.column退所年月日.MaxLength = 50
            Me.column退所後の状況.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New様式第六Row() As 様式第六Row
            Return CType(Me.NewRow,様式第六Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 様式第六Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(様式第六Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent 様式第六RowChanged(Me, New 様式第六RowChangeEvent(CType(e.Row,様式第六Row), e.Action))
        End Sub
        
    End Class
    
End Class
