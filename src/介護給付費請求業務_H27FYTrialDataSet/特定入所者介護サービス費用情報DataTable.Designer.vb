Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 特定入所者介護サービス費用情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 特定入所者介護サービス費用情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 交換情報識別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交換情報識別番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property レコード種別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnレコード種別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス提供年月Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス提供年月
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 事業所番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column事業所番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 証記載保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column証記載保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特定入所者介護サービス費用情報レコード順次番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定入所者介護サービス費用情報レコード順次番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス種類コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス種類コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス項目コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス項目コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 負担限度額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column負担限度額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1負担額明細Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1負担額明細
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2負担額明細Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2負担額明細
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3負担額明細Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3負担額明細
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 費用額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column費用額合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険分請求額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険分請求額合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 利用者負担額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column利用者負担額合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1負担額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1負担額合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2負担額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2負担額合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2本人負担額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3負担額合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3負担額合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3本人負担額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3本人負担額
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 特定入所者介護サービス費用情報Row
            Get
                Return CType(Me.Rows(index),特定入所者介護サービス費用情報Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add特定入所者介護サービス費用情報Row(ByVal row As 特定入所者介護サービス費用情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add特定入所者介護サービス費用情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal レコード種別コード As String,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 証記載保険者番号 As String,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 特定入所者介護サービス費用情報レコード順次番号 As String,  _
                    ByVal サービス種類コード As String,  _
                    ByVal サービス項目コード As String,  _
                    ByVal 費用単価 As String,  _
                    ByVal 負担限度額 As String,  _
                    ByVal 日数 As String,  _
                    ByVal 公費1日数 As String,  _
                    ByVal 公費2日数 As String,  _
                    ByVal 公費3日数 As String,  _
                    ByVal 費用額 As String,  _
                    ByVal 保険分請求額 As String,  _
                    ByVal 公費1負担額明細 As String,  _
                    ByVal 公費2負担額明細 As String,  _
                    ByVal 公費3負担額明細 As String,  _
                    ByVal 利用者負担額 As String,  _
                    ByVal 費用額合計 As String,  _
                    ByVal 保険分請求額合計 As String,  _
                    ByVal 利用者負担額合計 As String,  _
                    ByVal 公費1負担額合計 As String,  _
                    ByVal 公費1請求額 As String,  _
                    ByVal 公費1本人負担額 As String,  _
                    ByVal 公費2負担額合計 As String,  _
                    ByVal 公費2請求額 As String,  _
                    ByVal 公費2本人負担額 As String,  _
                    ByVal 公費3負担額合計 As String,  _
                    ByVal 公費3請求額 As String,  _
                    ByVal 公費3本人負担額 As String) As 特定入所者介護サービス費用情報Row
            Dim row特定入所者介護サービス費用情報Row As 特定入所者介護サービス費用情報Row = CType(Me.NewRow,特定入所者介護サービス費用情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号, 特定入所者介護サービス費用情報レコード順次番号, サービス種類コード, サービス項目コード, 費用単価, 負担限度額, 日数, 公費1日数, 公費2日数, 公費3日数, 費用額, 保険分請求額, 公費1負担額明細, 公費2負担額明細, 公費3負担額明細, 利用者負担額, 費用額合計, 保険分請求額合計, 利用者負担額合計, 公費1負担額合計, 公費1請求額, 公費1本人負担額, 公費2負担額合計, 公費2請求額, 公費2本人負担額, 公費3負担額合計, 公費3請求額, 公費3本人負担額}
            row特定入所者介護サービス費用情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(row特定入所者介護サービス費用情報Row)
            Return row特定入所者介護サービス費用情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 特定入所者介護サービス費用情報DataTable = CType(MyBase.Clone,特定入所者介護サービス費用情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 特定入所者介護サービス費用情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnレコード種別コード = MyBase.Columns("レコード種別コード")
            Me.columnサービス提供年月 = MyBase.Columns("サービス提供年月")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column証記載保険者番号 = MyBase.Columns("証記載保険者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column特定入所者介護サービス費用情報レコード順次番号 = MyBase.Columns("特定入所者介護サービス費用情報レコード順次番号")
            Me.columnサービス種類コード = MyBase.Columns("サービス種類コード")
            Me.columnサービス項目コード = MyBase.Columns("サービス項目コード")
            Me.column費用単価 = MyBase.Columns("費用単価")
            Me.column負担限度額 = MyBase.Columns("負担限度額")
            Me.column日数 = MyBase.Columns("日数")
            Me.column公費1日数 = MyBase.Columns("公費1日数")
            Me.column公費2日数 = MyBase.Columns("公費2日数")
            Me.column公費3日数 = MyBase.Columns("公費3日数")
            Me.column費用額 = MyBase.Columns("費用額")
            Me.column保険分請求額 = MyBase.Columns("保険分請求額")
            Me.column公費1負担額明細 = MyBase.Columns("公費1負担額明細")
            Me.column公費2負担額明細 = MyBase.Columns("公費2負担額明細")
            Me.column公費3負担額明細 = MyBase.Columns("公費3負担額明細")
            Me.column利用者負担額 = MyBase.Columns("利用者負担額")
            Me.column費用額合計 = MyBase.Columns("費用額合計")
            Me.column保険分請求額合計 = MyBase.Columns("保険分請求額合計")
            Me.column利用者負担額合計 = MyBase.Columns("利用者負担額合計")
            Me.column公費1負担額合計 = MyBase.Columns("公費1負担額合計")
            Me.column公費1請求額 = MyBase.Columns("公費1請求額")
            Me.column公費1本人負担額 = MyBase.Columns("公費1本人負担額")
            Me.column公費2負担額合計 = MyBase.Columns("公費2負担額合計")
            Me.column公費2請求額 = MyBase.Columns("公費2請求額")
            Me.column公費2本人負担額 = MyBase.Columns("公費2本人負担額")
            Me.column公費3負担額合計 = MyBase.Columns("公費3負担額合計")
            Me.column公費3請求額 = MyBase.Columns("公費3請求額")
            Me.column公費3本人負担額 = MyBase.Columns("公費3本人負担額")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.columnレコード種別コード = New Global.System.Data.DataColumn("レコード種別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnレコード種別コード)
            Me.columnサービス提供年月 = New Global.System.Data.DataColumn("サービス提供年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column証記載保険者番号 = New Global.System.Data.DataColumn("証記載保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険者番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column特定入所者介護サービス費用情報レコード順次番号 = New Global.System.Data.DataColumn("特定入所者介護サービス費用情報レコード順次番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定入所者介護サービス費用情報レコード順次番号)
            Me.columnサービス種類コード = New Global.System.Data.DataColumn("サービス種類コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス種類コード)
            Me.columnサービス項目コード = New Global.System.Data.DataColumn("サービス項目コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス項目コード)
            Me.column費用単価 = New Global.System.Data.DataColumn("費用単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用単価)
            Me.column負担限度額 = New Global.System.Data.DataColumn("負担限度額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column負担限度額)
            Me.column日数 = New Global.System.Data.DataColumn("日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column日数)
            Me.column公費1日数 = New Global.System.Data.DataColumn("公費1日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1日数)
            Me.column公費2日数 = New Global.System.Data.DataColumn("公費2日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2日数)
            Me.column公費3日数 = New Global.System.Data.DataColumn("公費3日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3日数)
            Me.column費用額 = New Global.System.Data.DataColumn("費用額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用額)
            Me.column保険分請求額 = New Global.System.Data.DataColumn("保険分請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分請求額)
            Me.column公費1負担額明細 = New Global.System.Data.DataColumn("公費1負担額明細", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1負担額明細)
            Me.column公費2負担額明細 = New Global.System.Data.DataColumn("公費2負担額明細", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2負担額明細)
            Me.column公費3負担額明細 = New Global.System.Data.DataColumn("公費3負担額明細", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3負担額明細)
            Me.column利用者負担額 = New Global.System.Data.DataColumn("利用者負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額)
            Me.column費用額合計 = New Global.System.Data.DataColumn("費用額合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column費用額合計)
            Me.column保険分請求額合計 = New Global.System.Data.DataColumn("保険分請求額合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険分請求額合計)
            Me.column利用者負担額合計 = New Global.System.Data.DataColumn("利用者負担額合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column利用者負担額合計)
            Me.column公費1負担額合計 = New Global.System.Data.DataColumn("公費1負担額合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1負担額合計)
            Me.column公費1請求額 = New Global.System.Data.DataColumn("公費1請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1請求額)
            Me.column公費1本人負担額 = New Global.System.Data.DataColumn("公費1本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1本人負担額)
            Me.column公費2負担額合計 = New Global.System.Data.DataColumn("公費2負担額合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2負担額合計)
            Me.column公費2請求額 = New Global.System.Data.DataColumn("公費2請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2請求額)
            Me.column公費2本人負担額 = New Global.System.Data.DataColumn("公費2本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2本人負担額)
            Me.column公費3負担額合計 = New Global.System.Data.DataColumn("公費3負担額合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3負担額合計)
            Me.column公費3請求額 = New Global.System.Data.DataColumn("公費3請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3請求額)
            Me.column公費3本人負担額 = New Global.System.Data.DataColumn("公費3本人負担額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3本人負担額)
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnレコード種別コード.MaxLength = 2
            Me.columnサービス提供年月.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column証記載保険者番号.MaxLength = 8
            Me.column被保険者番号.MaxLength = 10
            Me.column特定入所者介護サービス費用情報レコード順次番号.MaxLength = 2
            Me.columnサービス種類コード.MaxLength = 2
            Me.columnサービス項目コード.MaxLength = 4
            Me.column費用単価.MaxLength = 4
            Me.column負担限度額.MaxLength = 4
            Me.column日数.MaxLength = 2
            Me.column公費1日数.MaxLength = 2
            Me.column公費2日数.MaxLength = 2
            Me.column公費3日数.MaxLength = 2
            Me.column費用額.MaxLength = 6
            Me.column保険分請求額.MaxLength = 6
            Me.column公費1負担額明細.MaxLength = 6
            Me.column公費2負担額明細.MaxLength = 6
            Me.column公費3負担額明細.MaxLength = 6
            Me.column利用者負担額.MaxLength = 5
            Me.column費用額合計.MaxLength = 6
            Me.column保険分請求額合計.MaxLength = 6
            Me.column利用者負担額合計.MaxLength = 5
            Me.column公費1負担額合計.MaxLength = 6
            Me.column公費1請求額.MaxLength = 6
            Me.column公費1本人負担額.MaxLength = 5
            Me.column公費2負担額合計.MaxLength = 6
            Me.column公費2請求額.MaxLength = 6
            Me.column公費2本人負担額.MaxLength = 5
            Me.column公費3負担額合計.MaxLength = 6
            Me.column公費3請求額.MaxLength = 6
            Me.column公費3本人負担額.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New特定入所者介護サービス費用情報Row() As 特定入所者介護サービス費用情報Row
            Return CType(Me.NewRow,特定入所者介護サービス費用情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 特定入所者介護サービス費用情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(特定入所者介護サービス費用情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.特定入所者介護サービス費用情報RowChangedEvent) Is Nothing) Then
                RaiseEvent 特定入所者介護サービス費用情報RowChanged(Me, New 特定入所者介護サービス費用情報RowChangeEvent(CType(e.Row,特定入所者介護サービス費用情報Row), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
