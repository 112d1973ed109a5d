Partial Class 介護給付費請求業務_H27FYTrialDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class 介護給付費請求明細書情報DataTable
        Inherits Global.System.Data.TypedTableBase(Of 介護給付費請求明細書情報Row)
        
        ''' <summary>
        ''' The column accessors let callers refer to columns without repeating their names as
        ''' strings. This matters most for the names that contain a slash or parentheses.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 交換情報識別番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column交換情報識別番号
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
        Public ReadOnly Property _指定_基準該当事業所区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me._column指定_基準該当事業所区分コード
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
        Public ReadOnly Property 証記載保険者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column証記載保険者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 単位数単価Column() As Global.System.Data.DataColumn
            Get
                Return Me.column単位数単価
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
        Public ReadOnly Property 公費負担者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費負担者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 公費受給者番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column公費受給者番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 被保険者生年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column被保険者生年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 性別コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column性別コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 要介護状態区分コードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column要介護状態区分コード
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _認定有効期間_開始_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column認定有効期間_開始_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property _認定有効期間_終了_Column() As Global.System.Data.DataColumn
            Get
                Return Me._column認定有効期間_終了_
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 居宅サービス計画作成依頼届出年月日Column() As Global.System.Data.DataColumn
            Get
                Return Me.column居宅サービス計画作成依頼届出年月日
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス計画費明細行番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス計画費明細行番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービスコードColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービスコード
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
        Public ReadOnly Property 回数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column回数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property サービス単位数合計Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnサービス単位数合計
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 請求金額Column() As Global.System.Data.DataColumn
            Get
                Return Me.column請求金額
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 担当介護支援専門員番号Column() As Global.System.Data.DataColumn
            Get
                Return Me.column担当介護支援専門員番号
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property 摘要Column() As Global.System.Data.DataColumn
            Get
                Return Me.column摘要
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) keeps this property out of designer property grids. It has no effect at
        ''' run time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted until AcceptChanges runs. A loop over
                ' Count can therefore reach rows whose field values can no longer be read.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As 介護給付費請求明細書情報Row
            Get
                ' A bad index throws rather than returning Nothing. A row marked Deleted is still
                ' returned, and reading its fields throws.
                Return CType(Me.Rows(index),介護給付費請求明細書情報Row)
            End Get
        End Property
        
        ''' <summary>
        ''' These typed events wrap the base table events. Subscribe here to receive the row already
        ''' cast to 介護給付費請求明細書情報Row.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求明細書情報RowChanging As 介護給付費請求明細書情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求明細書情報RowChanged As 介護給付費請求明細書情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求明細書情報RowDeleting As 介護給付費請求明細書情報RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event 介護給付費請求明細書情報RowDeleted As 介護給付費請求明細書情報RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Add介護給付費請求明細書情報Row(ByVal row As 介護給付費請求明細書情報Row)
            ' The row must have been created by this table. A row that already belongs to another
            ' table, or is already in this one, is rejected by Rows.Add.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Add介護給付費請求明細書情報Row(ByVal 交換情報識別番号 As String, ByVal 事業所番号 As String, ByVal _指定_基準該当事業所区分コード As String, ByVal サービス提供年月 As String, ByVal 証記載保険者番号 As String, ByVal 単位数単価 As String, ByVal 被保険者番号 As String, ByVal 公費負担者番号 As String, ByVal 公費受給者番号 As String, ByVal 被保険者生年月日 As String, ByVal 性別コード As String, ByVal 要介護状態区分コード As String, ByVal _認定有効期間_開始_ As String, ByVal _認定有効期間_終了_ As String, ByVal 居宅サービス計画作成依頼届出年月日 As String, ByVal サービス計画費明細行番号 As String, ByVal サービスコード As String, ByVal 単位数 As String, ByVal 回数 As String, ByVal サービス単位数 As String, ByVal サービス単位数合計 As String, ByVal 請求金額 As String, ByVal 担当介護支援専門員番号 As String, ByVal 摘要 As String) As 介護給付費請求明細書情報Row
            ' NewRow builds the row through NewRowFromBuilder, which is why this cast holds. The
            ' row stays detached, and raises no row events, until it is added.
            Dim row介護給付費請求明細書情報Row As 介護給付費請求明細書情報Row = CType(Me.NewRow,介護給付費請求明細書情報Row)
            ' The values are placed by position, not by name. Their order must match the order in
            ' which InitClass adds the columns, all 24 of them. Swapping two parameters of the
            ' same String type compiles but puts each value into the wrong column.
            Dim columnValuesArray() As Object = New Object() {交換情報識別番号, 事業所番号, _指定_基準該当事業所区分コード, サービス提供年月, 証記載保険者番号, 単位数単価, 被保険者番号, 公費負担者番号, 公費受給者番号, 被保険者生年月日, 性別コード, 要介護状態区分コード, _認定有効期間_開始_, _認定有効期間_終了_, 居宅サービス計画作成依頼届出年月日, サービス計画費明細行番号, サービスコード, 単位数, 回数, サービス単位数, サービス単位数合計, 請求金額, 担当介護支援専門員番号, 摘要}
            ' Every value is checked against its column's MaxLength here. A string that is too
            ' long throws before the row reaches Rows.Add, so nothing is added to the table in
            ' that case.
            row介護給付費請求明細書情報Row.ItemArray = columnValuesArray
            ' Adding raises RowChanging and then RowChanged with the action Add. A handler that
            ' throws during RowChanging stops the row from being added.
            Me.Rows.Add(row介護給付費請求明細書情報Row)
            Return row介護給付費請求明細書情報Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema but not the rows, and it builds the new instance
            ' through CreateInstance. That is why this cast to the typed table succeeds.
            Dim cln As 介護給付費請求明細書情報DataTable = CType(MyBase.Clone,介護給付費請求明細書情報DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' This must return the typed table. A plain DataTable here would make the cast in
            ' Clone fail at run time.
            Return New 介護給付費請求明細書情報DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Clone calls this because the cloned table holds its own DataColumn objects. Without
            ' rebinding, the new table's fields would not refer to its own columns.
            Me.column交換情報識別番号 = MyBase.Columns("交換情報識別番号")
            Me.column事業所番号 = MyBase.Columns("事業所番号")
            ' This lookup must use the same slash-containing name as InitClass. Looking up a name
            ' that is not in the collection returns Nothing rather than throwing, so a mismatch
            ' only surfaces later as a null field.
            Me._column指定_基準該当事業所区分コード = MyBase.Columns("指定/基準該当事業所区分コード")
            Me.columnサービス提供年月 = MyBase.Columns("サービス提供年月")
            Me.column証記載保険者番号 = MyBase.Columns("証記載保険者番号")
            Me.column単位数単価 = MyBase.Columns("単位数単価")
            Me.column被保険者番号 = MyBase.Columns("被保険者番号")
            Me.column公費負担者番号 = MyBase.Columns("公費負担者番号")
            Me.column公費受給者番号 = MyBase.Columns("公費受給者番号")
            Me.column被保険者生年月日 = MyBase.Columns("被保険者生年月日")
            Me.column性別コード = MyBase.Columns("性別コード")
            Me.column要介護状態区分コード = MyBase.Columns("要介護状態区分コード")
            ' The parenthesised names must match InitClass exactly. A near miss, such as using
            ' full-width parentheses in one place only, leaves this field as Nothing without any
            ' error.
            Me._column認定有効期間_開始_ = MyBase.Columns("認定有効期間(開始)")
            Me._column認定有効期間_終了_ = MyBase.Columns("認定有効期間(終了)")
            Me.column居宅サービス計画作成依頼届出年月日 = MyBase.Columns("居宅サービス計画作成依頼届出年月日")
            Me.columnサービス計画費明細行番号 = MyBase.Columns("サービス計画費明細行番号")
            Me.columnサービスコード = MyBase.Columns("サービスコード")
            Me.column単位数 = MyBase.Columns("単位数")
            Me.column回数 = MyBase.Columns("回数")
            Me.columnサービス単位数 = MyBase.Columns("サービス単位数")
            Me.columnサービス単位数合計 = MyBase.Columns("サービス単位数合計")
            Me.column請求金額 = MyBase.Columns("請求金額")
            Me.column担当介護支援専門員番号 = MyBase.Columns("担当介護支援専門員番号")
            Me.column摘要 = MyBase.Columns("摘要")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Every column is typed String, including the counts and amounts. Leading zeros are
            ' therefore kept, but sorting and comparison are textual: "10" sorts before "9".
            ' Convert these values to numbers before doing arithmetic or ordering by size.
            Me.column交換情報識別番号 = New Global.System.Data.DataColumn("交換情報識別番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column交換情報識別番号)
            Me.column事業所番号 = New Global.System.Data.DataColumn("事業所番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column事業所番号)
            Me._column指定_基準該当事業所区分コード = New Global.System.Data.DataColumn("指定/基準該当事業所区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            ' These extended properties record the generated identifier next to the real column
            ' name. They are added only for columns whose names contain characters that
            ' identifiers cannot use.
            Me._column指定_基準該当事業所区分コード.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column指定_基準該当事業所区分コード")
            Me._column指定_基準該当事業所区分コード.ExtendedProperties.Add("Generator_UserColumnName", "指定/基準該当事業所区分コード")
            MyBase.Columns.Add(Me._column指定_基準該当事業所区分コード)
            Me.columnサービス提供年月 = New Global.System.Data.DataColumn("サービス提供年月", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス提供年月)
            Me.column証記載保険者番号 = New Global.System.Data.DataColumn("証記載保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column証記載保険者番号)
            Me.column単位数単価 = New Global.System.Data.DataColumn("単位数単価", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数単価)
            Me.column被保険者番号 = New Global.System.Data.DataColumn("被保険者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者番号)
            Me.column公費負担者番号 = New Global.System.Data.DataColumn("公費負担者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費負担者番号)
            Me.column公費受給者番号 = New Global.System.Data.DataColumn("公費受給者番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column公費受給者番号)
            Me.column被保険者生年月日 = New Global.System.Data.DataColumn("被保険者生年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column被保険者生年月日)
            Me.column性別コード = New Global.System.Data.DataColumn("性別コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column性別コード)
            Me.column要介護状態区分コード = New Global.System.Data.DataColumn("要介護状態区分コード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column要介護状態区分コード)
            Me._column認定有効期間_開始_ = New Global.System.Data.DataColumn("認定有効期間(開始)", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column認定有効期間_開始_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column認定有効期間_開始_")
            Me._column認定有効期間_開始_.ExtendedProperties.Add("Generator_UserColumnName", "認定有効期間(開始)")
            MyBase.Columns.Add(Me._column認定有効期間_開始_)
            Me._column認定有効期間_終了_ = New Global.System.Data.DataColumn("認定有効期間(終了)", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me._column認定有効期間_終了_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_column認定有効期間_終了_")
            Me._column認定有効期間_終了_.ExtendedProperties.Add("Generator_UserColumnName", "認定有効期間(終了)")
            MyBase.Columns.Add(Me._column認定有効期間_終了_)
            Me.column居宅サービス計画作成依頼届出年月日 = New Global.System.Data.DataColumn("居宅サービス計画作成依頼届出年月日", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column居宅サービス計画作成依頼届出年月日)
            Me.columnサービス計画費明細行番号 = New Global.System.Data.DataColumn("サービス計画費明細行番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス計画費明細行番号)
            Me.columnサービスコード = New Global.System.Data.DataColumn("サービスコード", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービスコード)
            Me.column単位数 = New Global.System.Data.DataColumn("単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column単位数)
            Me.column回数 = New Global.System.Data.DataColumn("回数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column回数)
            Me.columnサービス単位数 = New Global.System.Data.DataColumn("サービス単位数", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位数)
            Me.columnサービス単位数合計 = New Global.System.Data.DataColumn("サービス単位数合計", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnサービス単位数合計)
            Me.column請求金額 = New Global.System.Data.DataColumn("請求金額", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column請求金額)
            Me.column担当介護支援専門員番号 = New Global.System.Data.DataColumn("担当介護支援専門員番号", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column担当介護支援専門員番号)
            Me.column摘要 = New Global.System.Data.DataColumn("摘要", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column摘要)
            ' MaxLength counts characters, not bytes, so a full-width character counts as one. For
            ' example, the ten-character 事業所番号 limit accepts exactly ten characters, and an
            ' eleventh makes the assignment throw. These limits apply only to values set after
            ' this point; the table is still empty here.
            Me.column交換情報識別番号.MaxLength = 4
            Me.column事業所番号.MaxLength = 10
            Me._column指定_基準該当事業所区分コード.MaxLength = 1
            Me.columnサービス提供年月.MaxLength = 6
            Me.column証記載保険者番号.MaxLength = 6
            Me.column単位数単価.MaxLength = 4
            Me.column被保険者番号.MaxLength = 10
            Me.column公費負担者番号.MaxLength = 8
            Me.column公費受給者番号.MaxLength = 7
            Me.column被保険者生年月日.MaxLength = 8
            Me.column性別コード.MaxLength = 1
            Me.column要介護状態区分コード.MaxLength = 2
            Me._column認定有効期間_開始_.MaxLength = 8
            Me._column認定有効期間_終了_.MaxLength = 8
            Me.column居宅サービス計画作成依頼届出年月日.MaxLength = 8
            ' The line number allows two characters, and 回数 below also allows two. Values of 100
            ' or more, or any padded form longer than two characters, will be rejected.
            Me.columnサービス計画費明細行番号.MaxLength = 2
            Me.columnサービスコード.MaxLength = 6
            Me.column単位数.MaxLength = 4
            Me.column回数.MaxLength = 2
            ' The unit fields, the total and the amount each allow six characters. No column in
            ' this table is derived from another, so any total must be filled in by the caller.
            ' Nothing here checks that it agrees with the other columns.
            Me.columnサービス単位数.MaxLength = 6
            Me.columnサービス単位数合計.MaxLength = 6
            Me.column請求金額.MaxLength = 6
            Me.column担当介護支援専門員番号.MaxLength = 8
            ' 摘要 is the longest field at 20 characters. It is still counted in characters.
            Me.column摘要.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function New介護給付費請求明細書情報Row() As 介護給付費請求明細書情報Row
            Return CType(Me.NewRow,介護給付費請求明細書情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This and GetRowType must agree on the row type. Every row the table makes, including
            ' rows from NewRow, Clone and Copy, comes from here.
            Return New 介護給付費請求明細書情報Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(介護給付費請求明細書情報Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so the untyped RowChanged event fires before the typed
            ' one below. Handlers on the untyped event see the change first.
            MyBase.OnRowChanged(e)
            ' The cast assumes every row is the typed row. That holds only as long as
            ' NewRowFromBuilder and GetRowType keep returning this row type.
            RaiseEvent 介護給付費請求明細書情報RowChanged(Me, New 介護給付費請求明細書情報RowChangeEvent(CType(e.Row,介護給付費請求明細書情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The typed Changing event runs after the untyped one. An exception thrown from either
            ' one cancels the change.
            MyBase.OnRowChanging(e)
            RaiseEvent 介護給付費請求明細書情報RowChanging(Me, New 介護給付費請求明細書情報RowChangeEvent(CType(e.Row,介護給付費請求明細書情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent 介護給付費請求明細書情報RowDeleted(Me, New 介護給付費請求明細書情報RowChangeEvent(CType(e.Row,介護給付費請求明細書情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The Deleting and Deleted events carry the row's action. When Remove is used, the row
            ' does not stay in the table in a Deleted state.
            MyBase.OnRowDeleting(e)
            RaiseEvent 介護給付費請求明細書情報RowDeleting(Me, New 介護給付費請求明細書情報RowChangeEvent(CType(e.Row,介護給付費請求明細書情報Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Remove介護給付費請求明細書情報Row(ByVal row As 介護給付費請求明細書情報Row)
            ' Remove takes the row out of the table immediately instead of marking it Deleted. It
            ' will not appear among the pending changes, so use the row's Delete method when the
            ' deletion must be seen as a change.
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
