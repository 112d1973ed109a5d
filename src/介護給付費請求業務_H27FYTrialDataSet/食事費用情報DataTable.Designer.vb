Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 食事費用情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 食事費用情報Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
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
        Public ReadOnly Property 基本食提供費用提供日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column基本食提供費用提供日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 基本食提供費用提供単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column基本食提供費用提供単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 基本食提供費用提供金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column基本食提供費用提供金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特別食提供費用提供日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特別食提供費用提供日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特別食提供費用提供単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特別食提供費用提供単価
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 特別食提供費用提供金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特別食提供費用提供金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 食事提供延べ日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column食事提供延べ日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1対象食事提供延べ日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1対象食事提供延べ日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2対象食事提供延べ日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2対象食事提供延べ日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3対象食事提供延べ日数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3対象食事提供延べ日数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 食事提供費合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.column食事提供費合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 標準負担額_月額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column標準負担額_月額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 食事提供費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column食事提供費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1食事提供費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1食事提供費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2食事提供費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2食事提供費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3食事提供費請求額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3食事提供費請求額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 標準負担額_日額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column標準負担額_日額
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As 食事費用情報Row
            Get
                Return CType(Me.Rows(index),食事費用情報Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 食事費用情報RowChanging As 食事費用情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 食事費用情報RowChanged As 食事費用情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 食事費用情報RowDeleting As 食事費用情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 食事費用情報RowDeleted As 食事費用情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add食事費用情報Row(ByVal row As 食事費用情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add食事費用情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal レコード種別コード As String,  _
                    ByVal サービス提供年月 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 証記載保険者番号 As String,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 基本食提供費用提供日数 As String,  _
                    ByVal 基本食提供費用提供単価 As String,  _
                    ByVal 基本食提供費用提供金額 As String,  _
                    ByVal 特別食提供費用提供日数 As String,  _
                    ByVal 特別食提供費用提供単価 As String,  _
                    ByVal 特別食提供費用提供金額 As String,  _
                    ByVal 食事提供延べ日数 As String,  _
                    ByVal 公費1対象食事提供延べ日数 As String,  _
                    ByVal 公費2対象食事提供延べ日数 As String,  _
                    ByVal 公費3対象食事提供延べ日数 As String,  _
                    ByVal 食事提供費合計 As String,  _
                    ByVal 標準負担額_月額 As String,  _
                    ByVal 食事提供費請求額 As String,  _
                    ByVal 公費1食事提供費請求額 As String,  _
                    ByVal 公費2食事提供費請求額 As String,  _
                    ByVal 公費3食事提供費請求額 As String,  _
                    ByVal 標準負担額_日額 As String) As 食事費用情報Row
            Dim row食事費用情報Row As 食事費用情報Row = CType(Me.NewRow,食事費用情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, レコード種別コード, サービス提供年月, 事業所番号, 証記載保険者番号, 被保険者番号, 基本食提供費用提供日数, 基本食提供費用提供単価, 基本食提供費用提供金額, 特別食提供費用提供日数, 特別食提供費用提供単価, 特別食提供費用提供金額, 食事提供延べ日数, 公費1対象食事提供延べ日数, 公費2対象食事提供延べ日数, 公費3対象食事提供延べ日数, 食事提供費合計, 標準負担額_月額, 食事提供費請求額, 公費1食事提供費請求額, 公費2食事提供費請求額, 公費3食事提供費請求額, 標準負担額_日額}
            row食事費用情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(row食事費用情報Row)
            Return row食事費用情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As 食事費用情報DataTable = CType(MyBase.Clone,食事費用情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New 食事費用情報DataTable()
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
            Me.column基本食提供費用提供日数 = MyBase.Columns("基本食提供費用提供日数")
            Me.column基本食提供費用提供単価 = MyBase.Columns("基本食提供費用提供単価")
            Me.column基本食提供費用提供金額 = MyBase.Columns("基本食提供費用提供金額")
            Me.column特別食提供費用提供日数 = MyBase.Columns("特別食提供費用提供日数")
            Me.column特別食提供費用提供単価 = MyBase.Columns("特別食提供費用提供単価")
            Me.column特別食提供費用提供金額 = MyBase.Columns("特別食提供費用提供金額")
            Me.column食事提供延べ日数 = MyBase.Columns("食事提供延べ日数")
            Me.column公費1対象食事提供延べ日数 = MyBase.Columns("公費1対象食事提供延べ日数")
            Me.column公費2対象食事提供延べ日数 = MyBase.Columns("公費2対象食事提供延べ日数")
            Me.column公費3対象食事提供延べ日数 = MyBase.Columns("公費3対象食事提供延べ日数")
            Me.column食事提供費合計 = MyBase.Columns("食事提供費合計")
            Me.column標準負担額_月額 = MyBase.Columns("標準負担額_月額")
            Me.column食事提供費請求額 = MyBase.Columns("食事提供費請求額")
            Me.column公費1食事提供費請求額 = MyBase.Columns("公費1食事提供費請求額")
            Me.column公費2食事提供費請求額 = MyBase.Columns("公費2食事提供費請求額")
            Me.column公費3食事提供費請求額 = MyBase.Columns("公費3食事提供費請求額")
            Me.column標準負担額_日額 = MyBase.Columns("標準負担額_日額")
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
            Me.column基本食提供費用提供日数 = New Global.System.Data.DataColumn("基本食提供費用提供日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column基本食提供費用提供日数)
            Me.column基本食提供費用提供単価 = New Global.System.Data.DataColumn("基本食提供費用提供単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column基本食提供費用提供単価)
            Me.column基本食提供費用提供金額 = New Global.System.Data.DataColumn("基本食提供費用提供金額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column基本食提供費用提供金額)
            Me.column特別食提供費用提供日数 = New Global.System.Data.DataColumn("特別食提供費用提供日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特別食提供費用提供日数)
            Me.column特別食提供費用提供単価 = New Global.System.Data.DataColumn("特別食提供費用提供単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特別食提供費用提供単価)
            Me.column特別食提供費用提供金額 = New Global.System.Data.DataColumn("特別食提供費用提供金額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特別食提供費用提供金額)
            Me.column食事提供延べ日数 = New Global.System.Data.DataColumn("食事提供延べ日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column食事提供延べ日数)
            Me.column公費1対象食事提供延べ日数 = New Global.System.Data.DataColumn("公費1対象食事提供延べ日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1対象食事提供延べ日数)
            Me.column公費2対象食事提供延べ日数 = New Global.System.Data.DataColumn("公費2対象食事提供延べ日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2対象食事提供延べ日数)
            Me.column公費3対象食事提供延べ日数 = New Global.System.Data.DataColumn("公費3対象食事提供延べ日数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3対象食事提供延べ日数)
            Me.column食事提供費合計 = New Global.System.Data.DataColumn("食事提供費合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column食事提供費合計)
            Me.column標準負担額_月額 = New Global.System.Data.DataColumn("標準負担額_月額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column標準負担額_月額)
            Me.column食事提供費請求額 = New Global.System.Data.DataColumn("食事提供費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column食事提供費請求額)
            Me.column公費1食事提供費請求額 = New Global.System.Data.DataColumn("公費1食事提供費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1食事提供費請求額)
            Me.column公費2食事提供費請求額 = New Global.System.Data.DataColumn("公費2食事提供費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2食事提供費請求額)
            Me.column公費3食事提供費請求額 = New Global.System.Data.DataColumn("公費3食事提供費請求額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3食事提供費請求額)
            Me.column標準負担額_日額 = New Global.System.Data.DataColumn("標準負担額_日額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column標準負担額_日額)
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnレコード種別コード.MaxLength = 2
            Me.columnサービス提供年月.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column証記載保険者番号.MaxLength = 8
            Me.column被保険者番号.MaxLength = 10
            Me.column基本食提供費用提供日数.MaxLength = 2
            Me.column基本食提供費用提供単価.MaxLength = 4
            Me.column基本食提供費用提供金額.MaxLength = 6
            Me.column特別食提供費用提供日数.MaxLength = 2
            Me.column特別食提供費用提供単価.MaxLength = 4
            Me.column特別食提供費用提供金額.MaxLength = 6
            Me.column食事提供延べ日数.MaxLength = 2
            Me.column公費1対象食事提供延べ日数.MaxLength = 2
            Me.column公費2対象食事提供延べ日数.MaxLength = 2
            Me.column公費3対象食事提供延べ日数.MaxLength = 2
            Me.column食事提供費合計.MaxLength = 6
            Me.column標準負担額_月額.MaxLength = 5
            Me.column食事提供費請求額.MaxLength = 6
            Me.column公費1食事提供費請求額.MaxLength = 6
            Me.column公費2食事提供費請求額.MaxLength = 6
            Me.column公費3食事提供費請求額.MaxLength = 6
            Me.column標準負担額_日額.MaxLength = 4
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New食事費用情報Row() As 食事費用情報Row
            Return CType(Me.NewRow,食事費用情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New 食事費用情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(食事費用情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.食事費用情報RowChangedEvent) Is Nothing) Then
                RaiseEvent 食事費用情報RowChanged(Me, New 食事費用情報RowChangeEvent(CType(e.Row,食事費用情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.食事費用情報RowChangingEvent) Is Nothing) Then
                RaiseEvent 食事費用情報RowChanging(Me, New 食事費用情報RowChangeEvent(CType(e.Row,食事費用情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.食事費用情報RowDeletedEvent) Is Nothing) Then
                RaiseEvent 食事費用情報RowDeleted(Me, New 食事費用情報RowChangeEvent(CType(e.Row,食事費用情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.食事費用情報RowDeletingEvent) Is Nothing) Then
                RaiseEvent 食事費用情報RowDeleting(Me, New 食事費用情報RowChangeEvent(CType(e.Row,食事費用情報Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove食事費用情報Row(ByVal row As 食事費用情報Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
