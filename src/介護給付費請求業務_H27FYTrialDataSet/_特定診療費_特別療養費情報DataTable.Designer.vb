Option Strict Off
Option Explicit On

Partial Public Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class _特定診療費_特別療養費情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of _特定診療費_特別療養費情報Row)
        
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
        Public ReadOnly Property サービス提供年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス提供年月日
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
        Public ReadOnly Property 特定診療費情報レコード順次番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column特定診療費情報レコード順次番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 傷病名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column傷病名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 識別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 保険合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column保険合計単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費1合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費1合計単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費2合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費2合計単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3サービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費3合計単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費3合計単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As _特定診療費_特別療養費情報Row
            Get
                Return CType(Me.Rows(index),_特定診療費_特別療養費情報Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event _特定診療費_特別療養費情報RowChanging As _特定診療費_特別療養費情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event _特定診療費_特別療養費情報RowChanged As _特定診療費_特別療養費情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event _特定診療費_特別療養費情報RowDeleting As _特定診療費_特別療養費情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event _特定診療費_特別療養費情報RowDeleted As _特定診療費_特別療養費情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add_特定診療費_特別療養費情報Row(ByVal row As _特定診療費_特別療養費情報Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add_特定診療費_特別療養費情報Row( _
                    ByVal 交換情報識別番号 As String,  _
                    ByVal レコード種別コード As String,  _
                    ByVal サービス提供年月日 As String,  _
                    ByVal 事業所番号 As String,  _
                    ByVal 証記載保険者番号 As String,  _
                    ByVal 被保険者番号 As String,  _
                    ByVal 特定診療費情報レコード順次番号 As String,  _
                    ByVal 傷病名 As String,  _
                    ByVal 識別番号 As String,  _
                    ByVal 単位数 As String,  _
                    ByVal 保険回数 As String,  _
                    ByVal 保険サービス単位数 As String,  _
                    ByVal 保険合計単位数 As String,  _
                    ByVal 公費1回数 As String,  _
                    ByVal 公費1サービス単位数 As String,  _
                    ByVal 公費1合計単位数 As String,  _
                    ByVal 公費2回数 As String,  _
                    ByVal 公費2サービス単位数 As String,  _
                    ByVal 公費2合計単位数 As String,  _
                    ByVal 公費3回数 As String,  _
                    ByVal 公費3サービス単位数 As String,  _
                    ByVal 公費3合計単位数 As String,  _
                    ByVal 摘要 As String) As _特定診療費_特別療養費情報Row
            Dim row_特定診療費_特別療養費情報Row As _特定診療費_特別療養費情報Row = CType(Me.NewRow,_特定診療費_特別療養費情報Row)
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, レコード種別コード, サービス提供年月日, 事業所番号, 証記載保険者番号, 被保険者番号, 特定診療費情報レコード順次番号, 傷病名, 識別番号, 単位数, 保険回数, 保険サービス単位数, 保険合計単位数, 公費1回数, 公費1サービス単位数, 公費1合計単位数, 公費2回数, 公費2サービス単位数, 公費2合計単位数, 公費3回数, 公費3サービス単位数, 公費3合計単位数, 摘要}
            row_特定診療費_特別療養費情報Row.ItemArray = columnValuesArray
            Me.Rows.Add(row_特定診療費_特別療養費情報Row)
            Return row_特定診療費_特別療養費情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As _特定診療費_特別療養費情報DataTable = CType(MyBase.Clone,_特定診療費_特別療養費情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New _特定診療費_特別療養費情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.columnレコード種別コード = MyBase.Columns("レコード種別コード")
            Me.columnサービス提供年月日 = MyBase.Columns("サービス提供年月日")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            Me.column証記載保険者番号 = MyBase.Columns("証記載保険者番号")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column特定診療費情報レコード順次番号 = MyBase.Columns("特定診療費情報レコード順次番号")
            Me.column傷病名 = MyBase.Columns("傷病名")
            Me.column識別番号 = MyBase.Columns("識別番号")
            Me.column単位数 = MyBase.Columns("単位数")
            Me.column保険回数 = MyBase.Columns("保険回数")
            Me.column保険サービス単位数 = MyBase.Columns("保険サービス単位数")
            Me.column保険合計単位数 = MyBase.Columns("保険合計単位数")
            Me.column公費1回数 = MyBase.Columns("公費1回数")
            Me.column公費1サービス単位数 = MyBase.Columns("公費1サービス単位数")
            Me.column公費1合計単位数 = MyBase.Columns("公費1合計単位数")
            Me.column公費2回数 = MyBase.Columns("公費2回数")
            Me.column公費2サービス単位数 = MyBase.Columns("公費2サービス単位数")
            Me.column公費2合計単位数 = MyBase.Columns("公費2合計単位数")
            Me.column公費3回数 = MyBase.Columns("公費3回数")
            Me.column公費3サービス単位数 = MyBase.Columns("公費3サービス単位数")
            Me.column公費3合計単位数 = MyBase.Columns("公費3合計単位数")
            Me.column摘要 = MyBase.Columns("摘要")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.columnレコード種別コード = New Global.System.Data.DataColumn("レコード種別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnレコード種別コード)
            Me.columnサービス提供年月日 = New Global.System.Data.DataColumn("サービス提供年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月日)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me.column証記載保険者番号 = New Global.System.Data.DataColumn("証記載保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険者番号)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column特定診療費情報レコード順次番号 = New Global.System.Data.DataColumn("特定診療費情報レコード順次番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column特定診療費情報レコード順次番号)
            Me.column傷病名 = New Global.System.Data.DataColumn("傷病名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column傷病名)
            Me.column識別番号 = New Global.System.Data.DataColumn("識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column識別番号)
            Me.column単位数 = New Global.System.Data.DataColumn("単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数)
            Me.column保険回数 = New Global.System.Data.DataColumn("保険回数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険回数)
            Me.column保険サービス単位数 = New Global.System.Data.DataColumn("保険サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険サービス単位数)
            Me.column保険合計単位数 = New Global.System.Data.DataColumn("保険合計単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column保険合計単位数)
            Me.column公費1回数 = New Global.System.Data.DataColumn("公費1回数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1回数)
            Me.column公費1サービス単位数 = New Global.System.Data.DataColumn("公費1サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1サービス単位数)
            Me.column公費1合計単位数 = New Global.System.Data.DataColumn("公費1合計単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費1合計単位数)
            Me.column公費2回数 = New Global.System.Data.DataColumn("公費2回数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2回数)
            Me.column公費2サービス単位数 = New Global.System.Data.DataColumn("公費2サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2サービス単位数)
            Me.column公費2合計単位数 = New Global.System.Data.DataColumn("公費2合計単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費2合計単位数)
            Me.column公費3回数 = New Global.System.Data.DataColumn("公費3回数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3回数)
            Me.column公費3サービス単位数 = New Global.System.Data.DataColumn("公費3サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3サービス単位数)
            Me.column公費3合計単位数 = New Global.System.Data.DataColumn("公費3合計単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費3合計単位数)
            Me.column摘要 = New Global.System.Data.DataColumn("摘要", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要)
            Me.column交換情報識別番号.MaxLength = 4
            Me.columnレコード種別コード.MaxLength = 2
            Me.columnサービス提供年月日.MaxLength = 6
            Me.column事業所番号.MaxLength = 10
            Me.column証記載保険者番号.MaxLength = 8
            Me.column被保険者番号.MaxLength = 10
            Me.column特定診療費情報レコード順次番号.MaxLength = 2
            Me.column傷病名.MaxLength = 100
            Me.column識別番号.MaxLength = 2
            Me.column単位数.MaxLength = 4
            Me.column保険回数.MaxLength = 2
            Me.column保険サービス単位数.MaxLength = 6
            Me.column保険合計単位数.MaxLength = 8
            Me.column公費1回数.MaxLength = 2
            Me.column公費1サービス単位数.MaxLength = 6
            Me.column公費1合計単位数.MaxLength = 8
            Me.column公費2回数.MaxLength = 2
            Me.column公費2サービス単位数.MaxLength = 6
            Me.column公費2合計単位数.MaxLength = 8
            Me.column公費3回数.MaxLength = 2
            Me.column公費3サービス単位数.MaxLength = 6
            Me.column公費3合計単位数.MaxLength = 8
            Me.column摘要.MaxLength = 100
            Me.ExtendedProperties.Add("Generator_TableVarName", "_table特定診療費_特別療養費情報")
            Me.ExtendedProperties.Add("Generator_UserTableName", "特定診療費・特別療養費情報")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New_特定診療費_特別療養費情報Row() As _特定診療費_特別療養費情報Row
            Return CType(Me.NewRow,_特定診療費_特別療養費情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New _特定診療費_特別療養費情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(_特定診療費_特別療養費情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent _特定診療費_特別療養費情報RowChanged(Me, New _特定診療費_特別療養費情報RowChangeEvent(CType(e.Row,_特定診療費_特別療養費情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent _特定診療費_特別療養費情報RowChanging(Me, New _特定診療費_特別療養費情報RowChangeEvent(CType(e.Row,_特定診療費_特別療養費情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent _特定診療費_特別療養費情報RowDeleted(Me, New _特定診療費_特別療養費情報RowChangeEvent(CType(e.Row,_特定診療費_特別療養費情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent _特定診療費_特別療養費情報RowDeleting(Me, New _特定診療費_特別療養費情報RowChangeEvent(CType(e.Row,_特定診療費_特別療養費情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove_特定診療費_特別療養費情報Row(ByVal row As _特定診療費_特別療養費情報Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
